' Sets up a screen for managing bundles of codes, builds a tree of those bundles from the hmc
' table and loads the chosen bundle when a tree node is picked. Load checks permission, registers
' the form as an order-link listener, fills combos, sizes the grids and then starts the first tab.
' TreeMcload turns each query row into a path of division, large, middle and small group, and
' stores that path in each node's ImageKey. Tv_AfterSelect splits the key back into its parts and
' passes them to MuLoad. The listener is removed again on close or when permission is refused.
Imports pelnodexCalculateStructure.modStructure
Imports pelnodexCalculateStructure.modStructure.modStruct
Imports pelnodexControls.cControl
Imports pelnodexControls.cData
Imports pelnodexControls.cGrid
Imports pelnodexControls.cString
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.OrderLink
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModels
Imports pelnodexModels.HIRA.QueryModels.Hiramst
Imports pelnodexModels.HYS
Imports pelnodexVarSetup
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IOrderLink

    Private TabClickCheck As Boolean = False

    Private ReadOnly Property TodayYmd As String
        Get
            ' Follows the system clock, unlike Ymd, which follows the date chosen in DateInput.
            Return Format(Date.Now, "yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property Ymd As String
        Get
            Return DateInput.Value.ToString("yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property JinChal As String
        Get
            ' Keeps only the first two characters of the combo text, so an entry such as "01 xxx"
            ' yields "01".
            Return Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
        End Get
    End Property

    Private ReadOnly Property Buser As String
        Get
            Return Microsoft.VisualBasic.Left(BuComboBox.Text, 2)
        End Get
    End Property

    Private Sub SetJungjiForeColor(ByVal sv As SheetView, ByVal row As Integer, ByVal ysCode As String)
        ' Only ever sets the row to red; nothing here sets it back.
        If HysRepository.IsJungjiCode(ysCode, Ymd) Then sv.Rows(row).ForeColor = Color.Red
    End Sub
    Private Sub frm묶음등록한방_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes the AddListener call made in Load.
        OrderLinkLib.Instance.RemoveListener(Me)
        LoginLogInsert_Out(LogAuto, UserRecord, "한방묶음등록")
    End Sub
    Public Sub New()
        InitializeComponent()
        Me.mcJinList.Clear()
    End Sub

    Private Sub frm한방묶음등록_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The listener is added before the permission check, so the refused branch below must
        ' remove it before disposing.
        OrderLinkLib.Instance.AddListener(Me)
        If AuthChk(UserRecord, "한방묶음등록", "s", True) = True Then
            'V130
            Me.Text = SetFormText("한방묶음등록", UserRecord.ID)
            SpreadSetCursor(Me)
            FocusHighLight(Me)
            SprComboEditErrFix(JkSpread)
            SprComboEditErrFix(Jk1Spread)
            ' UCase makes both flags case-insensitive, so "m" and "y" also show the panel.
            If UCase(WSREC.Local) = "M" Or UCase(WSREC.Setup120) = "Y" Then
                SkGroupPanel.Visible = True
            Else
                SkGroupPanel.Visible = False
            End If
            stab1.SelectedTabIndex = 0

            DateInput.Value = Format(Date.Now, "yyyy-MM-dd")

            ComboSet(cmbJinchal, "")
            ComboSet(BuComboBox, "")

            ComboSet(cmbMmyung, "")
            ComboSet(cmbYhang, "")
            ComboSet(cmbYmyung, "")
            ComboSet(cmbYran, "")
            ComboSet(cmbSmyung, "")

            'V161
            ComboSet(cmbGrpCheck, "")

            SprJkComboSet()
            ' Setting the row count to 0 first drops old contents, then a fixed number of blank
            ' rows is created.
            sprMd.ActiveSheet.RowCount = 0
            sprMd.ActiveSheet.RowCount = 500
            SkSpread.ActiveSheet.RowCount = 0
            SkSpread.ActiveSheet.RowCount = 200
            JkSpread.ActiveSheet.RowCount = 0
            JkSpread.ActiveSheet.RowCount = 500
            Jk1Spread.ActiveSheet.RowCount = 0
            Jk1Spread.ActiveSheet.RowCount = 500
            FormLoadChk = True
            ' Runs the tab handler directly, with Nothing for both arguments, so the first tab is
            ' filled at startup.
            stab1_SelectedTabChanged(Nothing, Nothing)
        Else
            OrderLinkLib.Instance.RemoveListener(Me)
            Me.Dispose()
        End If
    End Sub

    Private Sub SprJkComboSet()
        ' The same cell type instance is assigned to column 4 of both grids before its items are
        ' filled. Editable lets a user type a value that is not in the list.
        Dim ctCellType4 As New ComboBoxCellType()
        ctCellType4.ListWidth = 300
        JkSpread.ActiveSheet.Columns(4).CellType = ctCellType4
        Jk1Spread.ActiveSheet.Columns(4).CellType = ctCellType4
        With ctCellType4
            .Items = {"0 급여", "1 보험100%", "2 비급여", "3 100/100", "5 삭제", "6 삭제(공상제외)", "7 자보환자납부액", "8 Free(지원실미전송)",
                      "9 Free", "A 100/50", "B 100/80", "D 100/30", "E 100/90"}
            .Editable = True
        End With
    End Sub

    Public Sub TreeMcload()
        Dim mcR As mcRecord
        mcR = New mcRecord
        Dim Dt As DataTable
        Dim Bu As String, BuName As String = ""
        Dim sGroup As String
        Dim LgroupName As String = ""
        Dim MgroupName As String = ""
        Dim j As Integer
        ' jj and jjj index the current large and middle nodes under the current division node, and
        ' they start at -1 so the first increment gives 0. j starts at 0, but node 0 is "전체", so
        ' the first division becomes node 1.
        Dim jj As Integer = -1
        Dim jjj As Integer = -1
        Tv.Nodes.Clear()
        mcR.Jinchal = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)

        sGroup = " SELECT DISTINCT mc_hmcode, mc_lgroup, mc_mgroup, mc_sgroup FROM hmc "
        If WSREC.Jinmc Then
            ' The text is compared as a string, so only codes that sort at or after "99 " are
            ' kept. The selected code is joined straight into the SQL.
            sGroup = sGroup & " WHERE mc_jinchal = '" & mcR.Jinchal & "' AND mc_hmcode >= '99 ' "
        Else
            sGroup = sGroup & " WHERE (mc_jinchal = '' OR mc_jinchal = '00') "
        End If

        '0:사용 1:중지 2:콤보
        If SearchButton1.SearchGubun = SearchKind.사용 Then
            ' 사용 keeps bundles with no stop date or a stop date after the chosen date and 중지 keeps
            ' bundles whose stop date is set and not after the chosen date, so the tree depends on
            ' DateInput; any other search kind adds no stop-date filter.
            sGroup = sGroup & String.Format(" AND (mc_jungji = '' OR mc_jungji > '{0}')", Ymd)
        ElseIf SearchButton1.SearchGubun = SearchKind.중지 Then
            sGroup = sGroup & String.Format(" AND mc_jungji <> '' AND mc_jungji <= '{0}'", Ymd)
        End If

        ' Each row is compared only with the row before it, so equal groups must arrive next to
        ' each other. A group that reappears after a different group gets a second node.
        sGroup = sGroup & " ORDER BY mc_hmcode ASC "
        Dt = My_SELECT(myCon, sGroup, WSREC.DBDir)
        ' On an empty result the tree stays cleared, without even the "전체" node.
        If Dt.Rows.Count = 0 Then
            Dt = Nothing
            Exit Sub
        End If

        ' Selecting this node gives division "00" with empty groups, and that is still passed to
        ' MuLoad.
        Tv.Nodes.Add("전체").ImageKey = "m" & "00" & "^^^"
        For Each Dr As DataRow In Dt.Rows
            Bu = Microsoft.VisualBasic.Left(Trim(Dr("mc_hmcode") & ""), 2)
            mcR.Lgroup = Trim(Dr("mc_lgroup") & "")
            mcR.Mgroup = Trim(Dr("mc_mgroup") & "")
            mcR.Sgroup = Trim(Dr("mc_sgroup") & "")
            If Bu = "" Then GoTo NextData
            If Trim(Bu) = "" Then GoTo NextData
            With Tv
                ' BuName first holds the display name and is then overwritten with the code, for
                ' comparison with later rows.
                If Trim(BuName) <> Trim(Bu) Then
                    j = j + 1
                    jj = -1

                    '20200226 요청 기타묶음으로 통합
                    '20200302 수정
                    BuName = ktNameSeek("19" & Bu, "hkt")
                    ' Division "99" always gets this fixed label instead of the looked-up name.
                    If Bu = "99" Then
                        BuName = "기타묶음"
                    End If

                    Tv.Nodes.Add(BuName).ImageKey = "m" & Bu & "^^^"
                    BuName = Trim(Bu)
                    LgroupName = ""
                    MgroupName = ""
                    ' sGroup now holds the previous small-group code, so it is cleared here so
                    ' that the first small group under a new parent is always added.
                    sGroup = ""
                End If
                If Trim(LgroupName) <> Trim(mcR.Lgroup) Then
                    jj = jj + 1
                    jjj = -1
                    'Bug#1717 수정
                    mcR.LgroupName = groupNameSeek("80", Bu, 0, mcR.Lgroup, "", "", False)

                    ' The key is "m" plus four ^-separated fields. For example, division "12" with
                    ' large group "A" gives "m12^A^^".
                    Tv.Nodes.Item(j).Nodes.Add(mcR.LgroupName).ImageKey = "m" & Bu & "^" & mcR.Lgroup & "^^"
                    LgroupName = Trim(mcR.Lgroup)
                    MgroupName = ""
                    sGroup = ""
                End If
                If Trim(MgroupName) <> Trim(mcR.Mgroup) Then
                    jjj = jjj + 1
                    'Bug#1717 수정
                    mcR.MgroupName = groupNameSeek("80", Bu, 1, mcR.Mgroup, mcR.Lgroup, "", False)
                    Tv.Nodes.Item(j).Nodes.Item(jj).Nodes.Add(mcR.MgroupName).ImageKey = "m" & Bu & "^" & mcR.Lgroup & "^" & mcR.Mgroup & "^"
                    MgroupName = Trim(mcR.Mgroup)
                    sGroup = ""
                End If
                If Trim(sGroup) <> Trim(mcR.Sgroup) Then
                    'Bug#1717 수정
                    mcR.SgroupName = groupNameSeek("80", Bu, 2, mcR.Sgroup, mcR.Lgroup, mcR.Mgroup, False)
                    Tv.Nodes.Item(j).Nodes.Item(jj).Nodes.Item(jjj).Nodes.Add(mcR.SgroupName).ImageKey = "m" & Bu & "^" & mcR.Lgroup & "^" & mcR.Mgroup & "^" & mcR.Sgroup
                    sGroup = Trim(mcR.Sgroup)
                End If
            End With
NextData:
        Next
        Dt = Nothing
    End Sub

    Private Sub Tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Tv.AfterSelect
        Dim mcR As mcRecord
        mcR = New mcRecord
        Dim Bu As String, RowData As String
        Dim strs() As String
        RowData = Tv.SelectedNode.ImageKey
        If Microsoft.VisualBasic.Left(RowData, 1) = "m" Then
            ' Every key built in TreeMcload has four fields, so strs(3) exists. Mid skips the
            ' leading "m".
            strs = Split(RowData, "^", -1)
            Bu = Mid(strs(0), 2, 2)
            mcR.Lgroup = strs(1)
            mcR.Mgroup = strs(2)
            mcR.Sgroup = strs(3)
            If Trim(Bu) <> "" Then
                mcR.Jinchal = Microsoft.VisualBasic.Left(Trim(cmbJinchal.Text), 2)
                ' This is a string comparison, so a blank code, or any code that sorts before
                ' "01", becomes "00".
                If Trim(mcR.Jinchal) < "01" Then mcR.Jinchal = "00"
                MuLoad(mcR.Jinchal, Bu, mcR.Lgroup, mcR.Mgroup, mcR.Sgroup)
            End If
        End If
    End Sub
End Class
