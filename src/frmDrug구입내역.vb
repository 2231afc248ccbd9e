' Shows two lists on a tabbed form and binds a code lookup to a third grid. Form_Load checks
' permission, creates and alters tables, fills the business and search combos from the database,
' and sets the purchase date and the quarter combo. It then calls ListLoad, which picks the list
' from the selected tab. Tab 0 shows the rows of drugin that are not excluded. Tab 1 shows ys
' codes joined to the newest jk row dated on or before the picker date. The other helpers map or
' reset records for these lists.
Imports pelnodexCalculateStructure.CmdComment.CmdCodeStructure
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon
Imports pelnodexVarSetup
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frmDrug구입내역
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

    ''' <summary>
    ''' Becomes True only as the last step of Form_Load, so it stays False when loading stops early
    ''' at the permission check or when no doctor rows are found.
    ''' </summary>
    Dim FormLoadCheck As Boolean = False
    Friend _currentUser As clsVarSetup.userRecord = New clsVarSetup.userRecord

    ''' <summary>
    ''' True only while ysList is writing rows into sprList1, and False again once the loop ends.
    ''' </summary>
    Dim ListShow As Boolean = False
    Private WithEvents Mytimer As New Timer()
    ''' <summary>
    ''' Declared WithEvents so that its SprComboCloseUp and SprKeyEnter events reach
    ''' YsCodeSearchEvent_SprComboCloseUp. The instance is created in SetSpreadEvent.
    ''' </summary>
    Private WithEvents SprEvent As Event_SpreadCodeSearch

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        TxtSelectALL(txtSeekCode)
        ' Must run after InitializeComponent, because it reads the sheet and the columns of
        ' sprDrugList.
        SetSpreadEvent()

    End Sub

    Private Sub SetSpreadEvent()
        Dim sheet As FarPoint.Win.Spread.SheetView = Me.sprDrugList.Sheets(0)

        SprEvent = New Event_SpreadCodeSearch(sprDrugList, 0)

        ' Binds the code lookup to the column whose name is "코드", passing today's date as an
        ' eight-digit yyyyMMdd string.
        SprEvent.SetEvent_YsCode(sheet.Columns("코드").Index, Format(Date.Now, "yyyyMMdd"), False, Nothing)

        ' Attached by AddHandler rather than a Handles clause, so it is wired only when
        ' SetSpreadEvent runs.
        AddHandler Me.sprDrugList.DialogKey, AddressOf sprDrugList_DialogKey

    End Sub

    ''' <summary>
    ''' Serves both the combo close-up and the Enter key. Focus moves to column 2 of the same row
    ''' only when ysInsert returns True for the chosen code.
    ''' </summary>
    Private Sub YsCodeSearchEvent_SprComboCloseUp(ByVal e As Event_SpreadCodeSearch.DataStruct) Handles SprEvent.SprComboCloseUp, SprEvent.SprKeyEnter
        If ysInsert(e.Code, e.sprRow) Then
            spreadFocus(e.sprRow, 2)
        End If

    End Sub

    Private Sub Form2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the permission check fails, the form is disposed and none of the later setup runs.
        If AuthChk(_currentUser, "약수가등록", "s", True) = False Then
            Me.Dispose()
            Exit Sub
        End If

        SpreadSetCursor(Me)
        FocusHighLight(Me)

        SprComboEditErrFix(sprDrugList)


        ' Creates the three tables before any query or ALTER touches them.
        TableCreate(myCon, "", WSREC.DBDir, "drugin")
        TableCreate(myCon, "", WSREC.DBDir, "druginlist")
        TableCreate(myCon, "", WSREC.DBDir, "gm")

        AlterTable()

        Dim dT As DataTable

        Dim Sel As String = " SELECT DISTINCT doctor_saup FROM doctor "
        Sel &= " WHERE doctor_kwamok < '80' "
        Sel &= " ORDER BY doctor_saup ASC "
        dT = My_SELECT(myCon, Sel, WSREC.DBDir)
        ' With no matching doctor rows, the business combo is disabled and loading stops here. The
        ' search combo, the quarter combo and the lists are then never filled.
        If dT.Rows.Count = 0 Then
            dT = Nothing
            Me.cmbSaup.Enabled = False
            Exit Sub
        End If

        Dim SelectSaup As String = ""
        For Each r As DataRow In dT.Rows
            ' Keeps the first value returned, which is the lowest because of the ascending ORDER
            ' BY, as the initial selection.
            If SelectSaup = "" Then SelectSaup = r("doctor_saup")
            cmbSaup.AddItem(r("doctor_saup"), r("doctor_saup") & " 사업자")
        Next
        dT = Nothing
        cmbSaup.SetValue(SelectSaup)
        ' A single business leaves nothing to choose, so the combo is disabled.
        If cmbSaup.Properties.Items.Count < 2 Then Me.cmbSaup.Enabled = False

        ' Only the first two characters of the selected business value are passed to
        ' HospitalDisplay.
        Dim Saup As String = Microsoft.VisualBasic.Left(cmbSaup.GetValue(), 2)
        HospitalDisplay(Saup)

        With cmbSeek
            .AddItem("명칭", "명칭")
            .AddItem("코드", "코드")
            .AddItem("전산코드", "전산코드")
            .SetValue("명칭")
        End With


        ' Set before QuarterComboSet and ListLoad, because both of them read this date.
        PurchaseDatePicker.Value = Format(Date.Now, "yyyy-MM-dd")

        QuarterComboSet()
        GubunComboset()
        siteComboSet("")

        Me.sTabList.SelectedPageIndex = 0

        ListLoad()

        sprList0.ActiveSheet.Columns(3).Visible = False

        With sprDrugList.ActiveSheet
            .Columns(12, 13).Visible = False
            .Columns(16).Visible = False
        End With

        FormLoadCheck = True

    End Sub

    Private Sub HospitalDisplay(ByVal Saup As String)

        ' Reads setup keys "001" and "005" for the given business and shows them as read-only
        ' text.
        Dim Yoyang As String = ServerSetupRead(Saup, "001")
        Dim Hospital As String = ServerSetupRead(Saup, "005")

        Me.txtYoyangKiho.Text = Yoyang
        Me.txtHospital.Text = Hospital

    End Sub

    ''' <summary>
    ''' Works out the quarter from the picker month, for example month 05 gives quarter 2. It lists
    ''' 12 entries for the years from year+1 down to year-1 and selects "year-quarter 분기". A month
    ''' outside 1 to 12 leaves sQuarter at 0, so the selected text matches no item in the list.
    ''' </summary>
    Private Sub QuarterComboSet()
        Dim sYmd As String = Format(PurchaseDatePicker.Value, "yyyyMMdd")
        Dim sYY As Integer = Microsoft.VisualBasic.Left(sYmd, 4)
        Dim sQuarter As Integer
        Dim eYY, iYY As Integer
        Dim QuarterDouble As Double = Val(Mid(sYmd, 5, 2))
        If QuarterDouble = 1 Or QuarterDouble = 2 Or QuarterDouble = 3 Then
            sQuarter = 1
        ElseIf QuarterDouble = 4 Or QuarterDouble = 5 Or QuarterDouble = 6 Then
            sQuarter = 2
        ElseIf QuarterDouble = 7 Or QuarterDouble = 8 Or QuarterDouble = 9 Then
            sQuarter = 3
        ElseIf QuarterDouble = 10 Or QuarterDouble = 11 Or QuarterDouble = 12 Then
            sQuarter = 4
        End If

        eYY = sYY - 1
        iYY = sYY + 1

        cmbQuarter.Properties.Items.Clear()
        ' Steps downward, so the newest year's four quarters come first in the list.
        For i As Integer = iYY To eYY Step -1
            With cmbQuarter
                .Properties.Items.Add(Format(i, "0000") & "-" & 1 & " 분기")
                .Properties.Items.Add(Format(i, "0000") & "-" & 2 & " 분기")
                .Properties.Items.Add(Format(i, "0000") & "-" & 3 & " 분기")
                .Properties.Items.Add(Format(i, "0000") & "-" & 4 & " 분기")
            End With
        Next

        cmbQuarter.EditValue = Format(sYY, "0000") & "-" & sQuarter & " 분기"

    End Sub

    Private Sub AlterTable()
        ' Any error raised by the ALTER is ignored, so form loading continues whether or not the
        ' column change succeeds.
        On Error Resume Next

        Dim Sql As String = " ALTER TABLE druginlist "
        Sql &= " MODIFY dil_amount DOUBLE DEFAULT 0 "

        My_EXECUTE(myCon, Sql, WSREC.DBDir)

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Only tab indexes 0 and 1 load anything. Any other index leaves both sheets as they are.
    ''' </summary>
    Private Sub ListLoad()

        Dim Index As Integer = sTabList.SelectedPageIndex
        Dim Ymd As String = Format(PurchaseDatePicker.Value, "yyyyMMdd")

        Select Case Index
            Case 0
                DrugList()
            Case 1
                ysList(Ymd, 0, "")
        End Select

    End Sub

    ''' <summary>
    ''' Clears the sheet first, so an empty result or an exception leaves no rows. Rows with di_dc =
    ''' '1' or di_gubun = '1' are excluded. Exceptions are logged and not rethrown.
    ''' </summary>
    Private Sub DrugList()
        sprList0.ActiveSheet.RowCount = 0

        Dim dT As DataTable
        Dim dRow As DataRow

        Try
            Dim Sel As String = " SELECT * FROM drugin "
            Sel &= " WHERE di_dc <> '1' "
            Sel &= " AND di_gubun <> '1' "
            Sel &= " ORDER BY di_quarter DESC, di_ymd DESC, di_yoyangkiho ASC "
            dT = My_SELECT(myCon, Sel, WSREC.DBDir)
            If dT.Rows.Count = 0 Then
                dT = Nothing
                Exit Sub
            End If

            Dim dR As DrugInRecord
            Dim i As Integer = 0
            With sprList0.ActiveSheet
                .RowCount = dT.Rows.Count
                For Each dRow In dT.Rows
                    ' Keeps the form responsive during long fills, but it also lets other UI
                    ' events run while the sheet is still only partly written.
                    Application.DoEvents()
                    dR = DrugInRead(dRow)
                    .Cells(i, 0).Text = dR.Hospital
                    .Cells(i, 1).Text = dR.Quarter
                    ' Val then pattern formatting inserts separators by digit position, so
                    ' 12345678 becomes "1234-56-78". Column 3 is not filled here.
                    .Cells(i, 2).Text = Format(Val(dR.Ymd), "0000-00-00")
                    .Cells(i, 4).Text = Format(Val(dR.inDate), "0000-00-00 00:00:00")
                    .Cells(i, 5).Text = dR.inUser
                    .Cells(i, 6).Text = dR.Auto

                    i += 1
                Next
            End With

            dT = Nothing
        Catch ex As Exception
            dT = Nothing
            ErrLog2("과거내역 spread - " & ex.Message, True)
        End Try

    End Sub

    Private Sub ysList(ByVal Ymd As String, Optional ByVal sIndex As Integer = 0, Optional ByVal SeekCode As String = "")

        sprList1.ActiveSheet.RowCount = 0


        Dim dT As DataTable = Nothing
        Dim dR As DataRow()
        Dim dRow As DataRow

        ' The inner subquery joins four jk fields with '|' from the newest row with jk_ymd <= Ymd.
        ' The outer SELECT splits that text again. For "A|B|C|D", SUBSTRING_INDEX(...,3) gives
        ' "A|B|C", and the -1 step then keeps "C".
        Dim Sql = String.Format(" 
SELECT ys_code, ys_hmcode, ys_yakgu, ys_wechk, 
SUBSTRING_INDEX(jkvalue, '|', 1) jk_ycode, SUBSTRING_INDEX(SUBSTRING_INDEX(jkvalue, '|', 2),'|', -1) jk_kormyung,  
SUBSTRING_INDEX(SUBSTRING_INDEX(jkvalue, '|', 3),'|', -1) jk_bodanga, SUBSTRING_INDEX(SUBSTRING_INDEX(jkvalue, '|', 4),'|', -1) jk_bogu FROM (  
SELECT ys_code, ys_hmcode, ys_yakgu, ys_wechk,  
(SELECT CONCAT(jk_ycode, '|', jk_kormyung, '|', jk_bodanga, '|', jk_bogu) FROM jk 
WHERE jk_code = ys_code AND jk_ymd <= '{0}'
ORDER BY jk_ymd DESC LIMIT 1) AS jkvalue  
    From ys ", Ymd)
        ' When setup 87 is "Y", codes of class 8 are included along with class 3.
        If UCase(WSREC.Setup87) = "Y" Then
            Sql &= " Where ys_yakgu In ( '3', '8')  "
        Else
            Sql &= " WHERE ys_yakgu = '3' "
        End If

        Sql &= " AND ys_hmcode NOT IN ('0390', '0490', '0491') "
        ' Keeps codes whose ys_jungji is empty or is not earlier than Ymd.
        Sql &= " AND ( ys_jungji = '' OR ys_jungji >= '" & Ymd & "' ) "
        Sql &= " ) AS ysjk "
        dT = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            dT = Nothing
            Exit Sub
        End If

        ' sIndex 0 matches names containing SeekCode, 1 matches ys_code >= SeekCode, and 2 matches
        ' jk_ycode >= SeekCode, each sorted. An empty SeekCode, or any other index, takes the
        ' first 1000 rows in query order.
        Select Case sIndex
            Case 0
                If Trim(SeekCode) <> "" Then
                    dR = dT.Select("jk_kormyung LIKE '%" & Replace(SeekCode, "'", "''") & "%' ", " jk_kormyung ASC ")
                Else
                    dR = dT.AsEnumerable.Take(1000).CopyToDataTable.Select()
                End If
            Case 1
                If Trim(SeekCode) <> "" Then
                    dR = dT.Select(" ys_code >= '" & Replace(SeekCode, "'", "''") & "' ", " ys_code ASC ")
                Else
                    dR = dT.AsEnumerable.Take(1000).CopyToDataTable.Select()
                End If
            Case 2
                If Trim(SeekCode) <> "" Then
                    dR = dT.Select(" jk_ycode >= '" & Replace(SeekCode, "'", "''") & "' ", "jk_ycode ASC, ys_code ASC")
                Else
                    dR = dT.AsEnumerable.Take(1000).CopyToDataTable.Select()
                End If
            Case Else
                dR = dT.AsEnumerable.Take(1000).CopyToDataTable.Select()
        End Select

        ' No matches leaves sprList1 empty, because it was cleared at the start.
        If dR.Length = 0 Then Exit Sub

        Dim i As Integer = 0
        Dim Danga As Decimal
        Dim MaxDanga As Double

        With sprList1.ActiveSheet
            .RowCount = dR.Count
            ListShow = True


            For Each dRow In dR
                Application.DoEvents()
                Dim ysCode As String = Trim(dRow("jk_ycode") & "")
                Danga = 0
                ' A non-numeric or missing jk_bodanga shows as 0.00 rather than failing the
                ' conversion.
                If IsNumeric(Trim(dRow("jk_bodanga") & "")) Then
                    Danga = Trim(dRow("jk_bodanga") & "")
                End If
                ' Runs one maxDangaSeek call per row, using the row's jk_ycode and the same date.
                MaxDanga = maxDangaSeek(ysCode, Ymd)

                .Cells(i, 0).Text = Trim(dRow("ys_code") & "")
                .Cells(i, 1).Text = Trim(dRow("jk_kormyung") & "")
                .Cells(i, 2).Text = ysCode
                .Cells(i, 3).Text = Format(Danga, "#,##0.00")
                .Cells(i, 4).Text = Format(MaxDanga, "#,##0.00")
                ' Splits ys_hmcode by position, so "0390" shows "03" in column 5 and "90" in
                ' column 6.
                .Cells(i, 5).Text = Microsoft.VisualBasic.Left(Trim(dRow("ys_hmcode") & ""), 2)
                .Cells(i, 6).Text = Mid(Trim(dRow("ys_hmcode") & ""), 3, 2)
                .Cells(i, 7).Text = Trim(dRow("jk_bogu") & "")
                ' Class 8 rows get a grey background, and rows with ys_wechk = "1" get blue text
                ' across every column.
                If Trim(dRow("ys_yakgu") & "") = "8" Then .Cells(i, 0, i, .ColumnCount - 1).BackColor = SystemColors.ControlLight
                If Trim(dRow("ys_wechk") & "") = "1" Then .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Blue

                i += 1
            Next

            ListShow = False
        End With

        dT = Nothing

    End Sub

#Region "Record Read"

    ''' <summary>
    ''' Copies each di_ column into the record, trimming the text columns. di_auto is assigned
    ''' without trimming. The three sign fields are always set empty instead of being read from the
    ''' row.
    ''' </summary>
    Private Function DrugInRead(ByVal dR As DataRow) As DrugInRecord
        Dim tmp As New DrugInRecord

        DrugInRecordClear(tmp)

        tmp.Auto = dR("di_auto")
        tmp.Saup = Trim(dR("di_saup") & "")
        tmp.YoyangKiho = Trim(dR("di_yoyangkiho") & "")
        tmp.Quarter = Trim(dR("di_quarter") & "")
        tmp.Ymd = Trim(dR("di_ymd") & "")
        tmp.Gubun = Trim(dR("di_gubun") & "")
        tmp.Hospital = Trim(dR("di_hospital") & "")
        tmp._Operator = Trim(dR("di_operator") & "")
        tmp.operName = Trim(dR("di_opername") & "")
        tmp.DC = Trim(dR("di_dc") & "")
        tmp.inDate = Trim(dR("di_indate") & "")
        tmp.upDate = Trim(dR("di_update") & "")
        tmp.dcDate = Trim(dR("di_dcdate") & "")
        tmp.inUser = Trim(dR("di_inuser") & "")
        tmp.upUser = Trim(dR("di_upuser") & "")
        tmp.dcUser = Trim(dR("di_dcuser") & "")
        tmp.inSign = ""
        tmp.upSign = ""
        tmp.dcSign = ""
        tmp.inCert = Trim(dR("di_incert") & "")
        tmp.upCert = Trim(dR("di_upcert") & "")
        tmp.dcCert = Trim(dR("di_dccert") & "")
        tmp.Etc1 = Trim(dR("di_etc1") & "")
        tmp.Etc2 = Trim(dR("di_etc2") & "")
        tmp.Etc3 = Trim(dR("di_etc3") & "")
        tmp.Etc4 = Trim(dR("di_etc4") & "")
        tmp.Etc5 = Trim(dR("di_etc5") & "")

        Return tmp

    End Function

#End Region

#Region "Record Clear"

    ''' <summary>
    ''' Resets the record and then sets Auto to 0 and DC to "0". DC "0" is not the value "1" that
    ''' DrugList filters out.
    ''' </summary>
    Private Sub DrugInRecordClear(ByRef diR As DrugInRecord)

        diR = Nothing
        diR.Auto = 0
        diR.DC = "0"

    End Sub

    ''' <summary>
    ''' Resets the record and then sets every numeric amount and key field to 0 and DC to "0".
    ''' </summary>
    Private Sub DrugInListRecordClear(ByRef dilR As DrugInListRecord)

        dilR = Nothing
        dilR.Auto = 0
        dilR.diAuto = 0
        dilR.Dup = 0
        dilR.Danga = 0
        dilR.aMount = 0
        dilR.Kumak = 0
        dilR.mDanga = 0
        dilR.aDanga = 0
        dilR.DC = "0"

    End Sub

#End Region

End Class
