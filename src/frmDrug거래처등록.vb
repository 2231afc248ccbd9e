' Browses and edits partner records kept in the gm table, where each row's gm_code begins with '1'
' and the next four characters form the code shown to the user. On load the form checks the user's
' rights, fills the search-type combo and lists every record in sprSiteList. Pressing Enter in
' txtSeekCode reloads the list through ListLoad, filtered by the chosen search type.
' Double-clicking a row reads that record again by its code and copies it into the edit controls.
' The postal button fills the postal code and address fields from a search class loaded at run
' time.
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports pelnodexCalculateStructure
Imports DevExpressLib
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexVarSetup
Imports MySql.Data.MySqlClient

Partial Public Class frmDrug거래처등록
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBunji As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtJuso As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpenDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StackPanel6 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents StackPanel5 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBsshSeqNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBigo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dtiLymd As DevExpress.XtraEditors.DateEdit

    ''' <summary>
    ''' Passed to AuthChk in the Load handler, so it has to be assigned before the form is shown.
    ''' </summary>
    Friend _currentUser As clsVarSetup.userRecord

    Private Sub frmDrugSite_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When AuthChk returns False, the form disposes itself and leaves before the list is
        ' loaded.
        If AuthChk(_currentUser, "거래처등록", "s", True) = False Then
            Me.Dispose()
            Exit Sub
        End If

        SpreadSetCursor(Me)
        SetTextBoxesInFormToSelectAll(Me)

        ' The order of insertion sets SelectedIndex 0 to 3, which ListLoad's Select Case reads as
        ' code, name, representative and business number. Reordering these items would change
        ' which column a search filters.
        With cmbSeek
            .AddItem("코드", "코드")
            .AddItem("명칭", "명칭")
            .AddItem("대표자", "대표자")
            .AddItem("사업자번호", "사업자번호")
            .SetValue("코드")
        End With

        ' With the default seekIndex of -1 no case matches, so the first list has only the '1'
        ' prefix filter and no ORDER BY.
        Call ListLoad()

    End Sub

    Private Sub frmDrugSite_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Mono's modal loop still reads a dialog after this, so only a modeless one disposes itself.
        If Not Modal Then Me.Dispose()
    End Sub

    ''' <summary>
    ''' OpenDate goes back to today's date, while dtiLymd is left with no value at all rather than
    ''' an empty string.
    ''' </summary>
    Private Sub ClearInputs()
        txtCode.Text = ""
        txtName.Text = ""
        txtDaepyo.Text = ""
        mskSiteNo.Text = ""
        txtUptae.Text = ""
        txtUpjong.Text = ""
        mskPost.Text = ""
        txtJuso.Text = ""
        txtBunji.Text = ""
        txtTel.Text = ""
        txtFax.Text = ""
        txtDamdang.Text = ""
        OpenDate.Text = Format(Date.Now, "yyyy-MM-dd")
        dtiLymd.EditValue = Nothing
        txtAddname.Text = ""
        txtBigo.Text = ""
        txtUserName.Text = ""
        txtIndutyCd.Text = ""
        txtBsshSeqNo.Text = ""
        txtHptlNo.Text = ""
    End Sub

    ''' <summary>
    ''' Builds one SELECT from the search type and text, then writes one grid row per result. Blank
    ''' search text keeps the ordering but drops the filter, so the whole list is shown in that
    ''' order.
    ''' </summary>
    Private Sub ListLoad(Optional seekIndex As Integer = -1, Optional SeekCode As String = "")
        Dim i As Long
        Dim gmR As gmRecord
        Dim sql As String
        Dim dt As DataTable

        ' The grid is emptied first, so a search with no rows, or one that fails, leaves it empty
        ' or only partly filled.
        sprSiteList.ActiveSheet.RowCount = 0

        Try
            '거래처 검색 코드
            '0 = 코드
            '1 = 이름
            '2 = 대표자
            '3 = 사업자번호
            sql = " SELECT * FROM gm "
            ' Only the four characters after this prefix are used as the record's code elsewhere
            ' in the form.
            sql += " WHERE LEFT(gm_code, 1) = '1' "

            Select Case seekIndex
                Case 0             '코드
                    If Trim(SeekCode) <> vbNullString Then
                        ' A code search is a lower bound, not an exact match. Searching "0120"
                        ' lists 0120, 0121 and later codes, and string order matches numeric order
                        ' because txtSeekCode_KeyDown pads numeric input to four digits.
                        sql += " AND MID(gm_code, 2, 4) >= '" & MySqlHelper.EscapeString(SeekCode) & "' "
                    End If
                    sql += " ORDER BY gm_code ASC "
                Case 1             '명칭
                    If Trim(SeekCode) <> vbNullString Then
                        ' Name, representative and business-number searches are substring matches;
                        ' EscapeString keeps quotes in the text from ending the SQL literal.
                        sql += " AND gm_myung LIKE '%" & MySqlHelper.EscapeString(SeekCode) & "%' "
                    End If
                    sql += " ORDER BY gm_myung ASC, gm_code ASC "
                Case 2             '대표자
                    If Trim(SeekCode) <> vbNullString Then
                        sql += " AND gm_onername LIKE '%" & MySqlHelper.EscapeString(SeekCode) & "%' "
                    End If
                    sql += " ORDER BY gm_onername ASC, gm_code ASC "
                Case 3             '사업자번호
                    If Trim(SeekCode) <> vbNullString Then
                        sql += " AND gm_sanum LIKE '%" & MySqlHelper.EscapeString(SeekCode) & "%' "
                    End If
                    sql += " ORDER BY gm_sanum ASC, gm_code ASC "
            End Select

            dt = My_SELECT(myCon, sql, WSREC.DBDir)
            ' An empty result exits here with RowCount still 0.
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            With sprSiteList.ActiveSheet
                .RowCount = dt.Rows.Count
                i = 0
                For Each dR As DataRow In dt.Rows
                    ' Pending window messages are handled on every row, so the form stays
                    ' responsive while a long list fills.
                    Application.DoEvents()
                    gmR = siteRead(dR)
                    ' Column 0 holds the four-character code, which sprSiteList_CellDoubleClick
                    ' reads back to load the full record.
                    .Cells(i, 0).Text = gmR.Code
                    .Cells(i, 1).Text = gmR.siteName
                    .Cells(i, 2).Text = gmR.Representative
                    .Cells(i, 3).Text = gmR.siteNO
                    .Cells(i, 4).Text = gmR.BusinessType
                    .Cells(i, 5).Text = gmR.upJong
                    .Cells(i, 6).Text = gmR.USERNAME
                    i += 1
                Next
            End With
            dt = Nothing
        Catch ex As Exception
            dt = Nothing
            ErrLog2("spreadList 관련 - " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Appending "" turns a DBNull column into an empty string before Trim. The same
    ''' column-to-field mapping is repeated in siteReadFromCode, so a change to the columns needs
    ''' both places updated.
    ''' </summary>
    Private Function siteRead(dR As DataRow) As gmRecord
        Dim gmR As New gmRecord

        With gmR
            .Code = Mid(Trim(dR.Item("gm_code") & ""), 2, 4)
            .siteName = Trim(dR.Item("gm_myung") & "")
            .Representative = Trim(dR.Item("gm_onername") & "")
            .siteNO = Trim(dR.Item("gm_sanum") & "")
            .BusinessType = Trim(dR.Item("gm_upte") & "")
            .upJong = Trim(dR.Item("gm_upjong") & "")
            .Phone = Trim(dR.Item("gm_tel") & "")
            .Fax = Trim(dR.Item("gm_fax") & "")
            .Post = Trim(dR.Item("gm_post") & "")
            .Bunji = Trim(dR.Item("gm_bunji") & "")
            .Damdang = Trim(dR.Item("gm_damdang") & "")
            .StartDate = Trim(dR.Item("gm_fymd") & "")
            .Lymd = Trim(dR.Item("gm_lymd") & "")
            .addName = Trim(dR.Item("gm_chungmyung") & "")
            .Bigo = Trim(dR.Item("gm_memo") & "")
            .USERNAME = Trim(dR.Item("gm_username") & "")
            .IndutyCd = Trim(dR.Item("gm_induty_cd") & "")
            .BsshSeqNo = Trim(dR.Item("gm_bssh_seq_no") & "")
            .HospitalNumber = Trim(dR.Item("gm_hptl_no") & "")

        End With

        Return gmR
    End Function

    ''' <summary>
    ''' Moves focus to the search box whenever the search-type list is closed.
    ''' </summary>
    Private Sub cmbSeek_DropDownClosed(sender As Object, e As EventArgs) Handles cmbSeek.Closed
        txtSeekCode.Focus()
    End Sub

    '우편번호 찾기
    Private Sub cmdPost_Click(sender As Object, e As EventArgs) Handles cmdPost.Click
        ' objSeek is typed as Object, so the PTSearch call below is late-bound and resolved only
        ' at run time.
        Dim objSeek As Object = DllReflection("pelnodexSeek.dll", "clsSeek")

        Dim ptPostSeq As String = ""
        Dim ptPost As String = ""
        Dim ptJuso As String = ""
        Dim ptMode As String = "PTSearch"               '조회
        Dim ptBunji As String = ""

        ' The ptPost, ptPostSeq, ptJuso and ptBunji variables are handed to PTSearch, and this
        ' handler reads them only when ptPost comes back non-blank.
        objSeek.PTSearch(WSREC, myCon, "약칭", ptPost, "2", ptPostSeq, ptJuso, ptBunji)
        If Trim(ptPost) <> vbNullString Then
            mskPost.Text = ptPost
            txtJuso.Text = ptJuso
            ' A lot number the user has already typed is kept, and only a blank one is filled from
            ' the search.
            If Trim(txtBunji.Text) = vbNullString Then txtBunji.Text = ptBunji
            txtBunji.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Returns pt_myung from the first post row with this postal code, narrowed by pt_seq when one
    ''' is given, and returns pt_apt through Apt. When no row matches, both come back as "".
    ''' </summary>
    Private Function postNameSeek(Post As String, Optional ptSeq As String = "",
                                  Optional ByRef Apt As String = "") As String
        ' Apt is reset first, so a caller never sees a value left over from an earlier call.
        Apt = ""
        Dim sql As String = " SELECT pt_myung, pt_apt FROM post "
        sql += " WHERE pt_post = '" & MySqlHelper.EscapeString(Post & "") & "' "
        If Trim(ptSeq) <> vbNullString Then
            sql += " AND pt_seq = '" & MySqlHelper.EscapeString(ptSeq) & "' "
        End If
        Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        ' Without ptSeq several rows can match, and only the first one is used.
        If dt.Rows.Count = 0 Then
            postNameSeek = ""
        Else
            Apt = Trim(dt.Rows(0).Item("pt_apt") & "")
            postNameSeek = Trim(dt.Rows(0).Item("pt_myung") & "")
        End If
        dt = Nothing
    End Function

    Private Sub txtSeekCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSeekCode.KeyDown

        Select Case e.KeyCode

            ' Only Enter runs a search; all other keys pass through untouched.
            Case Keys.Enter
                Dim seekIndex As Integer = cmbSeek.SelectedIndex
                Dim SeekCode As String = Trim(txtSeekCode.Text)
                If seekIndex = 0 Then           '코드검색
                    If IsNumeric(SeekCode) Then
                        ' A numeric code is padded to the four-character form stored in gm_code.
                        ' For example, "12" becomes Val 12, then "0012". Non-numeric text is
                        ' searched exactly as typed.
                        SeekCode = Format(Val(SeekCode), "0000")
                    End If
                End If

                Call ListLoad(seekIndex, SeekCode)

        End Select
    End Sub

    Private Sub sprSiteList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSiteList.CellDoubleClick
        Dim gmR As New gmRecord
        Dim code As String
        With sprSiteList.ActiveSheet
            ' On an empty sheet GetLastNonEmptyRow returns -1, so double-clicking an empty grid
            ' does nothing.
            Dim lastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If lastRow >= 0 Then
                code = Trim(.Cells(.ActiveRowIndex, 0).Text)
                If code = vbNullString Then Exit Sub
                ' The inputs are cleared before the read, so a code that is no longer found leaves
                ' a blank form instead of the previous record.
                Call ClearInputs()
                If siteReadFromCode(gmR, code) = True Then
                    siteDisplay(gmR)
                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Finds the record whose four-character code matches exactly, under the '1' prefix, and fills
    ''' gmR from the first matching row. gmR is replaced first, so on a False return the caller
    ''' holds an empty record.
    ''' </summary>
    Private Function siteReadFromCode(ByRef gmR As gmRecord, Code As String) As Boolean
        gmR = New gmRecord

        Dim sql As String = " SELECT * FROM gm "
        sql += " WHERE LEFT(gm_code, 1) = '1' "
        sql += " AND MID(gm_code, 2, 4) = '" & MySqlHelper.EscapeString(Code & "") & "' "

        Dim dt As DataTable
        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If
        With dt.Rows(0)
            gmR.Code = Mid(Trim(.Item("gm_code") & ""), 2, 4)
            gmR.siteName = Trim(.Item("gm_myung") & "")
            gmR.Representative = Trim(.Item("gm_onername") & "")
            gmR.siteNO = Trim(.Item("gm_sanum") & "")
            gmR.BusinessType = Trim(.Item("gm_upte") & "")
            gmR.upJong = Trim(.Item("gm_upjong") & "")
            gmR.Phone = Trim(.Item("gm_tel") & "")
            gmR.Fax = Trim(.Item("gm_fax") & "")
            gmR.Post = Trim(.Item("gm_post") & "")
            gmR.Bunji = Trim(.Item("gm_bunji") & "")
            gmR.Damdang = Trim(.Item("gm_damdang") & "")
            gmR.StartDate = Trim(.Item("gm_fymd") & "")
            gmR.Lymd = Trim(.Item("gm_lymd") & "")
            gmR.addName = Trim(.Item("gm_chungmyung") & "")
            gmR.Bigo = Trim(.Item("gm_memo") & "")
            gmR.USERNAME = Trim(.Item("gm_username") & "")
            gmR.IndutyCd = Trim(.Item("gm_induty_cd") & "")
            gmR.BsshSeqNo = Trim(.Item("gm_bssh_seq_no") & "")
            gmR.HospitalNumber = Trim(.Item("gm_hptl_no") & "")

        End With
        dt = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Copies a record into the edit controls. The address text is not read from gm; it is looked
    ''' up from the postal code by postNameSeek without a sequence number, so it comes from the
    ''' first post row with that code, or is blank.
    ''' </summary>
    Private Sub siteDisplay(gmR As gmRecord)
        With gmR
            txtCode.Text = .Code
            txtName.Text = .siteName
            txtDaepyo.Text = .Representative
            mskSiteNo.Text = .siteNO
            txtUptae.Text = .BusinessType
            txtUpjong.Text = .upJong
            mskPost.Text = .Post
            txtJuso.Text = postNameSeek(.Post)
            txtBunji.Text = .Bunji
            txtTel.Text = .Phone
            txtFax.Text = .Fax
            txtDamdang.Text = .Damdang
            ' Dates are stored as digit strings that Val and Format reshape, so "12345678" becomes
            ' "1234-56-78". A non-numeric value leaves the control unchanged, which after
            ' ClearInputs means today's date for OpenDate and no value for dtiLymd.
            If IsNumeric(.StartDate) Then Me.OpenDate.Text = Format(Val(.StartDate), "0000-00-00")
            If IsNumeric(.Lymd) Then Me.dtiLymd.Text = Format(Val(.Lymd), "0000-00-00")
            Me.txtAddname.Text = .addName
            Me.txtBigo.Text = .Bigo
            Me.txtUserName.Text = .USERNAME
            Me.txtIndutyCd.Text = .IndutyCd
            Me.txtBsshSeqNo.Text = .BsshSeqNo
            Me.txtHptlNo.Text = .HospitalNumber
        End With
    End Sub

End Class
