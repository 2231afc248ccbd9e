' Loads one bundle record into the form's detail controls and fills result sheets with bundle,
' drug-price (yj) and fee-code lists built from the user's search filters. Many combo boxes hold a
' code prefix followed by a label, so the handlers read Strings.Left of the combo text to choose
' the search column or filter value. Each search builds a SQL string with escaped user text, runs
' it through My_SELECT on myCon and writes the rows cell by cell into a spreadsheet sheet.
' TabClickCheck is shared state that makes the filter-change handler return early while the code
' itself changes a checkbox.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Partial Public Class frm묶음등록
  Inherits DevExpress.XtraEditors.XtraForm

#Region "묶음 부분"

  ''' <summary>
  ''' Raised only while chkSeng.Checked is changed in the lookup button handler;
  ''' cmbYjin_SelectedIndexChanged exits at once while it is True.
  ''' </summary>
  Private TabClickCheck As Boolean

  ''' <summary>
  ''' Returns False and touches neither the outputs nor any control when no mc row matches Code;
  ''' otherwise it fills the ByRef outputs and also sets several form controls directly.
  ''' </summary>
  Private Function mcMyungSeek(ByVal Code As String, ByRef Myung As String, ByRef hmCode As String, ByRef Jinchal As String, ByRef Jungji As String, ByRef Buwi As String, ByRef Jangbi As String, ByRef Maesu As String, ByRef Xray As String) As Boolean

    ' Code & "" turns Nothing into an empty string before it is escaped into the filter.
    Dim dataModel As McModel = McData.GetModel("*", $"AND mc_code = '{MySqlHelper.EscapeString(Code & "")}'", False)

    If dataModel.hasData = False Then Return False

    ' The PACS combo and its label are only made visible here, so a record with an empty etc1
    ' leaves them as they were.
    If dataModel.etc1 <> "" Then
      cmbPacs.Visible = True
      lblPacs.Visible = True
      cmbPacs.Text = $"{dataModel.etc1} " & PACSModalitySeek(dataModel.etc1)
    End If

    Myung = dataModel.myung
    hmCode = Strings.Left(dataModel.hmcode, 2)
    Jinchal = dataModel.jinchal
    Jungji = dataModel.jungji
    Buwi = Strings.Left(dataModel.etc2, 2)
    Jangbi = dataModel.etc3
    ' etc2 packs two values: for example "AB12" gives Buwi "AB" (the first two characters) and
    ' Maesu "12" (from the third character on).
    Maesu = Mid(dataModel.etc2, 3)
    Xray = dataModel.bu

    ' Any etc4 value other than "1" to "4" leaves EtcCategoryCombo unchanged.
    Select Case dataModel.etc4
      Case "1"
        EtcCategoryCombo.Text = "1 검진"
      Case "2"
        EtcCategoryCombo.Text = "2 만성질환"
      Case "3"
        EtcCategoryCombo.Text = "3 무료진찰"
      Case "4"
        EtcCategoryCombo.Text = "4 기타"
    End Select

    ' Only the first character of etc5 is read.
    chkChongtoFix.Checked = If(Mid(dataModel.etc5, 1, 1) = "1", True, False)

    If Trim(dataModel.chk) = "1" Then
      chkMc.Checked = True
    Else
      chkMc.Checked = False
    End If

    ' UCase makes the match case-insensitive, so "y" also checks chkPrint.
    If UCase(dataModel.username) = "Y" Then
      chkPrint.Checked = True
    Else
      chkPrint.Checked = False
    End If

    ' Any value other than "1" leaves cmbGrpCheck as it was.
    If Trim(dataModel.grpcheck) = "1" Then cmbGrpCheck.Text = "1 그룹묶음"

    If Trim(dataModel.lgroup) <> "" Then
      ' LSet pads the code to 10 characters so the names line up; "A1" becomes "A1" plus eight
      ' spaces, then a space and the name. The group lookups use hmCode, so it must be assigned
      ' above before these lines run.
      cmbLgroup.Text = LSet(dataModel.lgroup, 10) & " " & groupNameSeek("00", hmCode, 0, dataModel.lgroup, "", "", False)
    End If

    If Trim(dataModel.mgroup) <> "" Then
      cmbMgroup.Text = LSet(dataModel.mgroup, 10) & " " & groupNameSeek("00", hmCode, 1, dataModel.mgroup, dataModel.lgroup, "", False)
    End If

    If Trim(dataModel.sgroup) <> "" Then
      cmbSgroup.Text = LSet(dataModel.sgroup, 10) & " " & groupNameSeek("00", hmCode, 2, dataModel.sgroup, dataModel.lgroup, dataModel.mgroup, False)
    End If

    Return True
  End Function
  ''' <summary>
  ''' Compares kt_code as strings, so any code that sorts after '4700' and before '4800' matches;
  ''' for example, '47A' falls inside the range. Returns the trimmed name of the first row, or ""
  ''' when nothing matches.
  ''' </summary>
  Private Function PACSModalitySeek(ByVal Modality As String) As String

    Dim SQL As String = " SELECT kt_myung FROM kt "
    SQL = SQL & " WHERE kt_code > '4700' "
    SQL = SQL & " AND kt_code < '4800' "
    SQL = SQL & " AND kt_kita = '" & MySqlHelper.EscapeString(Modality & "") & "' "

    Dim rs As DataTable = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)

    If rs.Rows.Count = 0 Then
      PACSModalitySeek = ""
    Else
      PACSModalitySeek = Trim(rs.Rows(0)("kt_myung") & "")
    End If

    rs = Nothing
  End Function

  ''' <summary>
  ''' No return type is declared, so the result is an Object holding the trimmed kt_myung for an
  ''' exact code match, or "".
  ''' </summary>
  Private Function MyungSeek(ByVal KtCode As String)

    Dim SQL As String = " SELECT kt_myung FROM kt "
    SQL = SQL & " WHERE kt_code = '" & MySqlHelper.EscapeString(KtCode & "") & "' "

    Dim rs As DataTable = My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)

    If rs.Rows.Count = 0 Then
      MyungSeek = ""
    Else
      MyungSeek = Trim(rs.Rows(0)("kt_myung") & "")
    End If

    rs = Nothing
  End Function


  ''' <summary>
  ''' One handler serves both lookup controls. Tab page 1 searches yj names in the range startText
  ''' to endText, tab page 2 searches sk, and any other page does nothing.
  ''' </summary>
  Private Sub User가나다1_ButtonClicked(startText As String, endText As String) Handles User가나다1.ButtonClicked, User가나다2.ButtonClicked

    If stab1.SelectedPageIndex = 1 Then
      cmbYmyung.Text = "01 명칭"
      txtYmyung.Text = startText
      txtYmyung.Focus()

      If yj_List("", startText, endText, False) = False Then
        Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
        Exit Sub
      End If
    ElseIf stab1.SelectedPageIndex = 2 Then
      ' The flag stays raised only while the checkbox is cleared.
      TabClickCheck = True
      chkSeng.Checked = False
      TabClickCheck = False
      cmbSmyung.Text = "01 명칭"
      txtSmyung.Text = startText
      txtSmyung.Focus()

      If sk_List("", startText, endText) = False Then
        Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
        Exit Sub
      End If
    End If
  End Sub



#Region "약가 부분"

  ''' <summary>
  ''' Maps the sender to its text box, clears it, and switches the IME to Hangul when the combo text
  ''' ends in "명칭" (as "01 명칭" does) and to Alpha for any other text. The sender is used late-bound.
  ''' </summary>
  Private Sub cmbMmyung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYmyung.SelectedIndexChanged, cmbSmyung.SelectedIndexChanged, cmbMmyung.SelectedIndexChanged
    Dim tTextBox As Object = New Object

    Select Case sender.Name
      Case cmbMmyung.Name
        tTextBox = txtMmyung
      Case cmbYmyung.Name
        tTextBox = txtYmyung
      Case cmbSmyung.Name
        tTextBox = txtSmyung
    End Select

    tTextBox.Text = ""

    Select Case Strings.Right(sender.Text, 2)
      Case "명칭"
        CType(tTextBox, Object).ImeMode = Windows.Forms.ImeMode.Hangul
      Case Else
        CType(tTextBox, Object).ImeMode = Windows.Forms.ImeMode.Alpha
    End Select

    tTextBox.Focus()
  End Sub

  ''' <summary>
  ''' The search mode comes from the cmbMmyung prefix: "04" matches mce_yscode exactly, "03" matches
  ''' the joined yj Korean name, "02" runs a LIKE on mc_code, and anything else runs a LIKE on
  ''' mc_myung.
  ''' </summary>
  Private Sub txtMmyung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMmyung.KeyDown
    If e.KeyCode <> Keys.Enter Then Exit Sub
    Dim i As Integer
    Dim rs As DataTable
    With BundleSpread.ActiveSheet
      Dim clickTrue As String = Strings.Left(cmbMmyung.Text, 2)
      Dim sGubn As String = ""
      Dim Kname As String = txtMmyung.Text
      Dim strSelect As String
      strSelect = " SELECT mc_code, mc_myung, mc_jinchal, mc_grpcheck FROM mc "
      If clickTrue = "03" OrElse clickTrue = "04" Then
        strSelect = strSelect & " INNER JOIN mce "
        strSelect = strSelect & " ON mc_code = mce_code "

        If clickTrue = "04" Then
          ' Only mode "04" passes the text through modCommon.NumFormat before the exact match.
          Kname = modCommon.NumFormat(Kname)
          strSelect = strSelect & " WHERE mce_yscode = '" & MySqlHelper.EscapeString(Kname & "") & "' "
        Else
          strSelect = strSelect & " INNER JOIN yj "
          strSelect = strSelect & " ON mce_yscode = ys_code "
          strSelect = strSelect & " WHERE jk_kormyung LIKE '%" & MySqlHelper.EscapeString(Kname & "") & "%' "
        End If
      Else
        sGubn = If(clickTrue = "02", "mc_code", "mc_myung")
        strSelect = strSelect & " WHERE " & sGubn & " LIKE '%" & MySqlHelper.EscapeString(Kname & "") & "%' "
      End If
      ' The mce/yj joins can return one mc row several times; grouping folds each bundle back to a
      ' single row.
      strSelect = strSelect & " GROUP BY mc_code, mc_jinchal "
      strSelect = strSelect & " ORDER BY mc_myung "
      rs = My_SELECT(myCon, strSelect, modCommon.WSREC.DBDir)
      If rs.Rows.Count > 0 Then
        ' Setting RowCount to 0 first clears the previous results before the sheet is sized to the
        ' new count; i starts at 0.
        .RowCount = 0
        .RowCount = rs.Rows.Count

        For Each dRow As DataRow In rs.Rows
          .Cells(i, .Columns("묶음코드").Index).Value = Trim(dRow("mc_code"))
          .Cells(i, .Columns("묶음명칭").Index).Value = Trim(dRow("mc_myung") & "")
          .Cells(i, .Columns("진").Index).Value = Trim(dRow("mc_jinchal") & "")
          .Cells(i, .Columns("그룹").Index).Value = Trim(dRow("mc_grpcheck") & "")
          i = i + 1
        Next
      Else
        Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
        .RowCount = 0
      End If
      rs = Nothing
    End With
  End Sub

#End Region
#End Region

#Region "요양 부분"

  ''' <summary>
  ''' FormLoadchk keeps these events from running queries during form load.
  ''' </summary>
  Private Sub cmbYjin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ConsultDoctorCombo.SelectedIndexChanged, cmbYhang.SelectedIndexChanged, cmbYmok.SelectedIndexChanged, cmbYran.SelectedIndexChanged, chkYwon.CheckedChanged
    If Not FormLoadchk Then Exit Sub
    If TabClickCheck = True Then Exit Sub

    ' Clears cmbYmok when cmbYhang changes, so the old ys_mcode value is not applied together with
    ' the new ys_hcode.
    If sender.Name = cmbYhang.Name Then ComboSet(cmbYmok, "")

    If yj_List("", "", "", False) = False Then
      Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
      Exit Sub
    End If
  End Sub

  Private Sub txtYmyung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtYmyung.KeyDown

    If e.KeyCode = Keys.Enter Then
      Dim Myung As String = Trim(txtYmyung.Text)

      ' The trimmed text goes in as Code, so yj_List picks the column from the cmbYmyung prefix.
      If yj_List(Myung, "", "", False) = False Then
        Msg(" 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
        Exit Sub
      End If
    End If
  End Sub

  ''' <summary>
  ''' Returns True once at least one row is loaded; it returns False when no rows come back or an
  ''' exception is caught. The Myung, Code and Yakgaquery branches each append their own ORDER BY,
  ''' so a call should use only one of them.
  ''' </summary>
  Private Function yj_List(Optional ByVal Code As String = "",
                           Optional ByVal Myung As String = "",
                           Optional ByVal NextMyung As String = "",
                           Optional ByVal Yakgaquery As Boolean = False) As Boolean

    Dim i As Integer
    Dim sSelect As String
    Dim rs As DataTable

    With CandidateSheet.ActiveSheet

      sSelect = " SELECT * FROM yj "
      ' An empty ys_jungji, or a stop date that sorts after ReferenceYmd, keeps the item in the
      ' list.
      sSelect = sSelect & " WHERE (ys_jungji = '' OR ys_jungji > '" & ReferenceYmd & "')"

      If chkYwon.Checked = True Then
        sSelect = sSelect & " AND ys_wechk = '1' "
      End If

      ' A "00" prefix means that filter is not applied.
      If ConsultDoctorCombo.Text <> "" And Strings.Left(ConsultDoctorCombo.Text, 2) <> "00" Then
        sSelect = sSelect & " AND ys_jinchal = '" & Strings.Left(ConsultDoctorCombo.Text, 2) & "'"
      End If

      If cmbYhang.Text <> "" And Strings.Left(cmbYhang.Text, 2) <> "00" Then
        sSelect = sSelect & " AND ys_hcode = '" & Strings.Left(cmbYhang.Text, 2) & "'"
      End If

      If Trim(cmbYmok.Text) <> "" Then
        sSelect = sSelect & " AND ys_mcode = '" & Strings.Left(cmbYmok.Text, 2) & "'"
      End If

      If cmbYran.Text <> "" Then
        ' Only the first characters 1, 3, 4, 5 and 6 filter on jk_bogu; any other value, such as
        ' "2", lists every jk_bogu.
        Select Case Strings.Left(cmbYran.Text, 1)
          Case "1", "3", "4", "5", "6"
            sSelect = sSelect & " AND jk_bogu = '" & Strings.Left(cmbYran.Text, 1) & "'"
        End Select
      End If

      If Myung <> "" Then
        ' Keeps names whose first character is at least Myung and below NextMyung; for example,
        ' "가" to "나" lists names starting with 가. "하" has no upper bound, so it reaches the end.
        sSelect = sSelect & " AND LEFT(jk_kormyung, 1) >= '" & MySqlHelper.EscapeString(Myung & "") & "' "

        If Trim(Myung) <> "하" Then
          sSelect = sSelect & " AND LEFT(jk_kormyung , 1) < '" & MySqlHelper.EscapeString(NextMyung & "") & "' "
        End If

        sSelect = sSelect & " ORDER BY jk_kormyung"
      End If

      '약가를 코드로 찾기 
      If Code <> "" Then
        ' Modes "03" and "02" list codes at or after the given code, in code order; any other mode
        ' runs a substring match on the name.
        If Strings.Left(cmbYmyung.Text, 2) = "03" Then
          sSelect = sSelect & " AND jk_ycode >= '" & MySqlHelper.EscapeString(Code & "") & "'"
          sSelect = sSelect & " ORDER BY jk_ycode"
        ElseIf Strings.Left(cmbYmyung.Text, 2) = "02" Then
          sSelect = sSelect & " AND ys_code   >= '" & MySqlHelper.EscapeString(Code & "") & "'"
          sSelect = sSelect & " ORDER BY ys_code"
        Else
          sSelect = sSelect & " AND jk_kormyung like  '%" & MySqlHelper.EscapeString(Code & "") & "%' "
          sSelect = sSelect & " ORDER BY jk_kormyung"
        End If

        sSelect = sSelect & " LIMIT 10000"
      End If

      '동물용이 아닌 약가만 조회
      If Yakgaquery = True Then
        sSelect = sSelect & " AND ys_code < 'ZZZ98001'"
        sSelect = sSelect & " ORDER BY ys_code ASC"
        ' Caps this list at 1000 rows, against 10000 in the Code branch.
        sSelect = sSelect & " LIMIT 1000 "
      End If

      rs = My_SELECT(myCon, sSelect, modCommon.WSREC.DBDir)
      .RowCount = 0

      If rs.Rows.Count > 0 Then
        yj_List = True

        Try
          chkYwon.Invalidate()

          For Each dRow As DataRow In rs.Rows

            If .RowCount <= i Then
              .RowCount += 10000
            End If

            ' Lets pending UI events, including other handlers, run during the loop.
            Application.DoEvents()

            .Cells(i, 0).Value = Trim(dRow("ys_code"))
            .Cells(i, 1).Value = Trim(dRow("jk_ycode") & "")
            .Cells(i, 2).Value = Trim(dRow("jk_kormyung") & "")
            .Cells(i, 3).Value = Trim(dRow("ys_hcode") & "")
            .Cells(i, 4).Value = Trim(dRow("ys_mcode") & "")
            .Cells(i, 5).Value = Trim(dRow("jk_bodanga") & "")
            .Cells(i, 6).Value = Trim(dRow("jk_tejang") & "")
            .Cells(i, 7).Value = Trim(dRow("ys_yewe") & "")
            .Cells(i, 8).Value = Trim(dRow("jk_bogasan") & "")
            .Cells(i, 9).Value = Trim(dRow("jk_ymd") & "")
            .Cells(i, 10).Value = Trim(dRow("ys_jungji") & "")
            .Cells(i, 11).Value = Trim(dRow("ys_yakgu") & "")
            .Cells(i, 12).Value = Trim(dRow("ys_wechk") & "")

            ' A non-numeric value in column 6 is replaced with 0. Int truncates, so "0.5" gives 0
            ' and that row is not shaded gray.
            If .Cells(i, 6).Value <> "" Then
              If Not IsNumeric(.Cells(i, 6).Value) Then .Cells(i, 6).Value = 0
              If Int(.Cells(i, 6).Value) > 0 Then .Rows(i).BackColor = ColorTranslator.FromOle(&HC0C0C0)
            End If

            ' FromOle reads &HFF0000 as BGR, so this sets a blue foreground.
            If .Cells(i, 12).Value = "1" Then
              .Rows(i).ForeColor = ColorTranslator.FromOle(&HFF0000)
            End If

            i += 1
          Next
          .RowCount = i
        Catch ex As Exception
          ErrLog2("yj_List - " & ex.Message, True)
          yj_List = False
        End Try
      Else
        yj_List = False
      End If

      rs = Nothing
    End With
  End Function

#End Region

#Region "수가 코드"
  ''' <summary>
  ''' Both text boxes route here, but the search always reads txtSmyung.Text. When it is empty, the
  ''' code falls back to the tab-change handler, passing Nothing arguments.
  ''' </summary>
  Private Sub txtSmyung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSmyung.KeyDown, txtSubMyung.KeyDown
    If e.KeyCode = Keys.Enter Then
      If txtSmyung.Text <> "" Then
        Dim Myung As String = Trim(txtSmyung.Text)
        If sk_List(Myung, "", "") = False Then
          Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
          Exit Sub
        End If
      Else
        stab1_SelectedPageChanged(Nothing, Nothing)
      End If
    End If
  End Sub


#End Region
End Class
