' Manages employee records for one department. The department combo is filled from kt codes
' between 1800 and 1900, with the two-character department code taken from positions 3–4. The
' form's active date picks which employees are listed. firstSetting must run first: it fills the
' department combo and sets default dates, and it loads the list only when a department code is
' passed in. listLoad passes the department and date to employeeLoad, which fills sprList1 and
' stores a record in each row's first cell. Save, Delete and Cancel share one handler that clears
' the entry and reloads the list. loadSeq lets a newer load cut short an older fill loop.
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread.CellType
Imports pelnodexCalculateStructure
Imports pelnodexControls
Imports pelnodexModCommon.modCommon
Imports pelnodexModels.EMR
Imports DevExpress.Utils.Layout
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports GrapeCity.Spreadsheet
Imports GrapeCity.Win.PluginInputMan
Imports MySql.Data.MySqlClient

Partial Public Class frmEMREmployee
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents dtpEymd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents sprList1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TablePanel1 As DevExpress.Utils.Layout.TablePanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents StackPanel13 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkOnlyDialysis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSignPad As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Load counter. employeeLoad increments it and keeps its own copy, so a fill loop paused in
    ''' DoEvents stops once another load has started.
    ''' </summary>
    Private loadSeq As Integer = 0

    ''' <summary>
    ''' The combo text is built as "code name" (for example "05 xyz"), so the first two characters
    ''' give the department code "05".
    ''' </summary>
    Private ReadOnly Property BCode As String
        Get
            Return Strings.Left(cmbBCode.Text, 2)
        End Get
    End Property

    Private ReadOnly Property Code As String
        Get
            Return txtCode.Text?.Trim()
        End Get
    End Property

    ''' <summary>
    ''' Effective date for an entry taken from dtpYmd; listLoad uses a local of the same name taken
    ''' from dtpDate instead.
    ''' </summary>
    Private ReadOnly Property Ymd As String
        Get
            Return dtpYmd.DateTime.ToString("yyyyMMdd")
        End Get
    End Property

    Private Sub frmEMREmployee_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SetTextBoxesInFormToSelectAll(Me)
        Call imageClear()
    End Sub

    Private Sub frmEMREmployee_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtCode.Focus()
    End Sub

    ''' <summary>
    ''' With a blank bCode, the combo stays enabled on its first item and no list is loaded.
    ''' Otherwise the combo is locked to the given department and its list loads at once. dtpEymd
    ''' defaults to 9999-12-31, an end date that stays open for any later date.
    ''' </summary>
    Public Sub firstSetting(bCode As String)
        Call buseoComboSet()
        dtpYmd.EditValue = Format(Today, "yyyy-MM-dd")
        dtpEymd.Text = "9999-12-31"
        dtpDate.EditValue = Format(Today, "yyyy-MM-dd")

        If Trim(bCode) <> "" Then
            With cmbBCode
                ' The kt name lookup uses the full code, which is "18" followed by the department
                ' code, as built in buseoComboSet.
                .Text = bCode & " " & ModKt.ktNameSeek("18" & bCode, "kt")
                .Enabled = False
            End With

            Call listLoad()
        End If
    End Sub

    Private Sub buseoComboSet()
        Dim buseoDic As New Dictionary(Of String, String)
        cmbBCode.Properties.Items.Clear()

        Dim dt As DataTable
        ' The code comparisons are string comparisons, so every four-character kt_code beginning
        ' "18" except "1800" itself falls in range. MID(…,3,2) drops that "18" prefix.
        Dim strQuery = " SELECT MID(kt_code, 3, 2) AS bcode, kt_myung FROM kt "
        strQuery &= vbCrLf & " WHERE kt_code > '1800' "
        strQuery &= vbCrLf & " AND kt_code < '1900' "
        strQuery &= vbCrLf & " ORDER BY kt_code ASC "
        dt = My_SELECT(myCon, strQuery, "")

        ' With no rows the combo is left empty, nothing is selected, and BCode yields an empty
        ' string.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        For Each dr As DataRow In dt.Rows
            cmbBCode.AddItem(dr("bcode"), dr("bcode") & " " & dr("kt_myung"))
        Next
        If cmbBCode.Properties.Items.Count > 0 Then
            cmbBCode.SelectedIndex = 0
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Keeps the current user value and selects it again after the rebuild. If the query returns
    ''' nothing, the combo stays cleared and the old value is not restored.
    ''' </summary>
    Private Sub userComboSet(buseoCode As String)
        Dim tmpUser As String = cmbUser.GetValue()
        cmbUser.Properties.Items.Clear()

        Dim strQuery = " SELECT user_id, user_name FROM member ", dt As DataTable
        ' The department code is escaped before being placed in the SQL text; a Nothing code
        ' becomes an empty string.
        strQuery &= vbCrLf & " WHERE user_bu = '" & MySqlHelper.EscapeString(If(buseoCode, "")) & "' "
        strQuery &= vbCrLf & " ORDER BY user_id ASC "
        dt = My_SELECT(myCon, strQuery, "")

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        For Each dr As DataRow In dt.Rows
            cmbUser.AddItem(Trim(dr(0)), Trim(dr(1)) & "(" & Trim(dr(0)) & ")")
        Next
        dt = Nothing

        If tmpUser <> "" Then
            cmbUser.SetValue(tmpUser)
        End If
    End Sub

    Private Sub cmbUser_Enter(sender As Object, e As EventArgs) Handles cmbUser.Enter
        ' Val of an empty or non-numeric prefix is 0, so the user list is rebuilt only when a
        ' department with code 01 or higher is chosen.
        Dim buseoCode = Microsoft.VisualBasic.Mid(cmbBCode.Text, 1, 2)
        If Not (Val(buseoCode) < 1) Then
            userComboSet(buseoCode)
        End If
    End Sub

    Private Sub listLoad()
        ' Blocks loading when no department is selected, for example on an empty combo or on a
        ' code of "00".
        If Val(BCode) < 1 Then Exit Sub
        ' The selected date is formatted as yyyyMMdd, the form used
        ' for the emp_ymd/emp_eymd comparison.
        Dim Ymd = dtpDate.DateTime.ToString("yyyyMMdd")
        Call employeeLoad(BCode, Ymd)
    End Sub

    ''' <summary>
    ''' Sets every field to an empty string except Dc, which is set to "0".
    ''' </summary>
    Private Sub empRecordClear(empR As employeeRecord)
        empR.bCode = ""
        empR.Code = ""
        empR.Ymd = ""
        empR.Eymd = ""
        empR.userID = ""
        empR.Name = ""
        empR.eName = ""
        empR.Position = ""
        empR.Meonheo = ""
        empR.Jumin = ""
        empR.Sex = ""
        empR.birthDay = ""
        empR.Tel = ""
        empR.hpTel = ""
        empR.Email = ""
        empR.Post = ""
        empR.Juso = ""
        empR.University = ""
        empR.Hakbun = ""
        empR.Chamgo = ""
        empR.Sign = ""
        empR.Dc = "0"
        empR.inUser = ""
        empR.upUser = ""
        empR.dcUser = ""
        empR.inDate = ""
        empR.upDate = ""
        empR.dcDate = ""
        empR.Etc1 = ""
        empR.Etc2 = ""
        empR.Etc3 = ""
        empR.Etc4 = ""
        empR.Etc5 = ""
        empR.signFile = ""
    End Sub

    ''' <summary>
    ''' Appending "" turns DBNull into an empty string before Trim. Sign is always left blank, and
    ''' signFile keeps the empty value set by empRecordClear.
    ''' </summary>
    Private Function empReadFromRs(dR As DataRow) As employeeRecord
        Dim empR As New employeeRecord
        Call empRecordClear(empR)
        empR.bCode = Trim(dR("emp_bcode") & "")
        empR.Code = Trim(dR("emp_code") & "")
        empR.Ymd = Trim(dR("emp_ymd") & "")
        empR.Eymd = Trim(dR("emp_eymd") & "")
        empR.userID = Trim(dR("emp_userid") & "")
        empR.Name = Trim(dR("emp_name") & "")
        empR.eName = Trim(dR("emp_ename") & "")
        empR.Position = Trim(dR("emp_position") & "")
        empR.Meonheo = Trim(dR("emp_meonheo") & "")
        empR.Jumin = Trim(dR("emp_jumin") & "")
        empR.Sex = Trim(dR("emp_sex") & "")
        empR.birthDay = Trim(dR("emp_birthday") & "")
        empR.Tel = Trim(dR("emp_tel") & "")
        empR.hpTel = Trim(dR("emp_hptel") & "")
        empR.Email = Trim(dR("emp_email") & "")
        empR.Post = Trim(dR("emp_post") & "")
        empR.Juso = Trim(dR("emp_juso") & "")
        empR.University = Trim(dR("emp_university") & "")
        empR.Hakbun = Trim(dR("emp_hakbun") & "")
        empR.Chamgo = Trim(dR("emp_chamgo") & "")
        empR.Sign = ""
        empR.Dc = Trim(dR("emp_dc") & "")
        empR.inUser = Trim(dR("emp_inuser") & "")
        empR.upUser = Trim(dR("emp_upuser") & "")
        empR.dcUser = Trim(dR("emp_dcuser") & "")
        empR.inDate = Trim(dR("emp_indate") & "")
        empR.upDate = Trim(dR("emp_update") & "")
        empR.dcDate = Trim(dR("emp_dcdate") & "")
        empR.Etc1 = Trim(dR("emp_etc1") & "")
        empR.Etc2 = Trim(dR("emp_etc2") & "")
        empR.Etc3 = Trim(dR("emp_etc3") & "")
        empR.Etc4 = Trim(dR("emp_etc4") & "")
        empR.Etc5 = Trim(dR("emp_etc5") & "")

        Return empR
    End Function

    Private Sub employeeLoad(buseoCode As String, Ymd As String)

        Dim empR As New employeeRecord, strQuery As String, dt As DataTable, i As Long = 0
        ' The copy taken here is compared with loadSeq on each row to detect a newer load.
        loadSeq += 1
        Dim mySeq As Integer = loadSeq
        With sprList1.Sheets(0)
            ' Both sheets are emptied even though only sprList1 is refilled below.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With
        With sprList2.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            .RowCount = 0
        End With

        ' The subquery cuts the "18" prefix off kt_code so it can join on the two-character
        ' emp_bcode.
        strQuery = " SELECT a.emp_code, a.emp_name, a.emp_bcode, a.emp_userid, " &
                    " b.kt_myung" &
                   " FROM employee a, " &
                    " ( SELECT mid(kt_code,3) as kt_code, kt_myung " &
                     " FROM kt " &
                     " WHERE left(kt_code,2) = '18') b "
        strQuery &= vbCrLf & " WHERE a.emp_bcode = b.kt_code "
        strQuery &= vbCrLf & " AND a.emp_bcode = '" & MySqlHelper.EscapeString(If(buseoCode, "")) & "' "
        ' The dates are compared as yyyyMMdd strings, which sort the same way as the dates. A row
        ' is listed when the chosen date falls within emp_ymd..emp_eymd, both ends included; an
        ' emp_eymd of 99991231 keeps the row for every later date.
        strQuery &= vbCrLf & " AND a.emp_ymd <= '" & MySqlHelper.EscapeString(If(Ymd, "")) & "' "
        strQuery &= vbCrLf & " AND a.emp_eymd >= '" & MySqlHelper.EscapeString(If(Ymd, "")) & "' "
        ' Rows whose emp_dc is '1' are left out.
        strQuery &= vbCrLf & " AND a.emp_dc <> '1' "
        ' With the same emp_code, the row with the latest emp_ymd comes first.
        strQuery &= vbCrLf & " ORDER BY a.emp_code ASC, a.emp_ymd DESC "

        dt = My_SELECT(myCon, strQuery, "")

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        With sprList1.Sheets(0)
            ' All rows are sized up front. If the loop exits early, the rows not yet written stay
            ' blank.
            .RowCount = dt.Rows.Count
            For Each dr As DataRow In dt.Rows
                ' Keeps the UI responsive during the fill. Events handled here can start a new
                ' load, which the next check catches.
                Call Application.DoEvents()
                If mySeq <> loadSeq Then Exit For

                empR.bCode = Trim(dr("emp_bcode") & "")
                empR.Code = Trim(dr("emp_code") & "")
                empR.Name = Trim(dr("emp_name") & "")
                empR.userID = Trim(dr("emp_userid") & "")

                ' The first cell's Tag carries the record for the row, and column 0 shows the code
                ' plus the department name.
                .Cells(i, 0).Tag = empR
                .Cells(i, 0).Text = empR.bCode & " " & dr("kt_myung")
                .Cells(i, 1).Text = empR.Code
                .Cells(i, 2).Text = empR.Name
                .Cells(i, 3).Text = empR.userID
                i += 1
            Next
        End With
        dt = Nothing
    End Sub

    Private Sub cmdButton_Click(sender As Object, e As EventArgs) Handles cmdSave.Click, cmdDelete.Click, cmdCancel.Click
        ' Button Tag 0 saves, 1 deletes and 2 cancels. Save and delete clear the entry and reload
        ' the list only when they return True; cancel always does both.
        Select Case CType(sender, SimpleButton).Tag
            Case 0
                If employeeSave() = True Then
                    Call employeeClear()
                    Call listLoad()
                End If
            Case 1
                If employeeDelete() = True Then
                    Call employeeClear()
                    Call listLoad()
                End If
            Case 2
                Call employeeClear()
                Call listLoad()

        End Select
    End Sub

End Class
