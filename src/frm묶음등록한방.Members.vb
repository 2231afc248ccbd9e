Option Strict Off
' Members of frm묶음등록한방 that its code calls: open a bundle, header and grid loads, acupoint and basis cells, list menu.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm묶음등록한방

    ''' <summary>
    ''' Opens bundle Code (hmc/hmce/hmcc) on the screen. True for an empty Code, otherwise whether the bundle
    ''' exists. A Jin other than "" or "00" limits the header to that 진찰 code.
    ''' </summary>
    Public Function Ohno(Code As String, Optional Jin As String = "") As Boolean Implements pelnodexModCommon.OrderLink.IOrderLink.Ohno
        Ohno = True
        Init()
        If Code = "" Then Exit Function
        Dim byJin As Boolean = Jin <> "" AndAlso Jin <> "00"
        Dim dt As DataTable = PQ("SELECT mc_code, mc_myung, mc_jungji FROM hmc WHERE mc_code = @p0" & If(byJin, " AND mc_jinchal = @p1", ""), Code, Jin)
        Ohno = dt.Rows.Count > 0
        cmbJinchal.Text = If(byJin, Jin, "00 전   체")
        If Ohno Then
            Dim Jungji As String = Trim(dt.Rows(0)("mc_jungji") & "")
            If Jungji <> "" AndAlso Jungji <= Ymd Then
                Msg(Code & " 는 중지된 묶음코드입니다.", MessageBoxButtons.OK, 1, "")
            ElseIf Len(Jungji) = 8 Then
                Msg(Code & " 는 " & Format(Val(Jungji), "0000년 00월 00일") & "에 중지 예정인 묶음코드입니다.", MessageBoxButtons.OK, 1, "")
            End If
            txtCode.Text = Trim(dt.Rows(0)("mc_code") & "")
            txtMyung.Text = Trim(dt.Rows(0)("mc_myung") & "")
            Pass(Code)
        End If
        MdLoad(Code)
        Denjang(Code, 1)
        Dagaju(Code)
        mcJinList.Load(Code)
    End Function

    ''' <summary>
    ''' Fills the header controls (진찰, 부서, 중지일, checks, groups) from the hmc row of Code, preferring the
    ''' row of the 진찰 code in cmbJinchal.
    ''' </summary>
    Private Sub Pass(Code As String)
        Dim Jin As String = Strings.Left(cmbJinchal.Text, 2)
        Dim dt As DataTable = PQ("SELECT * FROM hmc WHERE mc_code = @p0 ORDER BY mc_jinchal = @p1 DESC", Code, Jin)
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        Dim Hm As String = Strings.Left(Trim(r("mc_hmcode") & ""), 2)
        Dim Doc As String = PV("SELECT CONCAT(TRIM(doctor_code), ' ', TRIM(doctor_myung)) FROM doctor WHERE doctor_code = @p0 AND doctor_ymd <= @p1 AND (doctor_jungji = '' OR doctor_jungji >= @p1) ORDER BY doctor_ymd DESC", Jin, Ymd)
        If Doc <> "" Then cmbJinchal.Text = Doc
        If Hm <> "" Then BuComboBox.Text = Hm & " " & ktNameSeek("19" & Hm, "hkt")
        Dim Jungji As String = Format(Val(r("mc_jungji") & ""), "0000-00-00")
        If IsDate(Jungji) Then dtiJungji.Value = CDate(Jungji)
        McCheckBox.Checked = Trim(r("mc_chk") & "") = "1"
        chkPrint.Checked = UCase(Trim(r("mc_username") & "")) = "Y"
        chkChongtoFix.Checked = Strings.Left(r("mc_etc5") & "", 1) = "1"
        cmbGrpCheck.Text = If(Trim(r("mc_grpcheck") & "") = "1", "1 그룹묶음", "0 일반묶음")
        Dim L As String = Trim(r("mc_lgroup") & ""), M As String = Trim(r("mc_mgroup") & ""), S As String = Trim(r("mc_sgroup") & "")
        If L <> "" Then cmbLgroup.Text = LSet(L, 10) & " " & groupNameSeek("80", Hm, 0, L)
        If M <> "" Then cmbMgroup.Text = LSet(M, 10) & " " & groupNameSeek("80", Hm, 1, M, L)
        If S <> "" Then cmbSgroup.Text = LSet(S, 10) & " " & groupNameSeek("80", Hm, 2, S, L, M)
    End Sub

    ''' <summary>
    ''' Shows bundle Code in sprMd: the hmcc notes, then diagnoses (B) and items (A); nested bundles are marked "M" in Gu.
    ''' </summary>
    Public Sub MdLoad(Code As String)
        Dim Row As Integer
        With sprMd.ActiveSheet
            .RowCount = 0
            .RowCount = 500
            Denjang(Code, 0)
            Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            Try
                For Each r As DataRow In PQ("SELECT mce_yscode, mce_index, mce_chamgo, mce_gupyeo FROM hmce WHERE mce_code = @p0 AND mce_index <> 'C' ORDER BY mce_index DESC, mce_dup ASC", Code).Rows
                    Dim Ys As String = Trim(r("mce_yscode") & "")
                    Select Case UCase(r("mce_index") & "")
                        Case "B"
                            Ys = Replace(Ys, ".", "")
                            Dim Sk As String = PV("SELECT sk_kormyung FROM hsk WHERE sk_code = @p0 AND sk_ymd <= @p1 AND (sk_etc1 = '' OR sk_etc1 > @p1) ORDER BY sk_ymd DESC", Ys, Ymd)
                            If Sk = "" Then Continue For
                            If Len(Ys) > 3 Then Ys = Strings.Left(Ys, 3) & "." & Mid(Ys, 4)
                            .Cells(Row, 0).Value = Ys
                            .Cells(Row, 2).Value = Sk
                            Row += 1
                        Case "A"
                            If Ys = "" Then
                                .Cells(Row, 2).Value = Trim(r("mce_chamgo") & "")
                                Row += 1
                            ElseIf UCase(Trim(r("mce_gupyeo") & "")) = "M" Then
                                Dim Myung As String = PV("SELECT mc_myung FROM hmc WHERE mc_code = @p0 AND (mc_jungji = '' OR mc_jungji > @p1)", Ys, Ymd)
                                If Myung = "" Then Continue For
                                .Cells(Row, 0).Value = Ys
                                .Cells(Row, 2).Value = Myung
                                .Cells(Row, 5).Value = 0
                                .Cells(Row, 6).Value = 0
                                .Cells(Row, 14).Value = "M"
                                .Rows(Row).BackColor = ColorTranslator.FromOle(&HC0E0FF)
                                Row += 1
                            Else
                                For Each f As DataRow In PQ("SELECT * FROM hyj WHERE ys_code = @p0", Ys).Rows
                                    Ys = Trim(f("ys_code") & "")
                                    .Cells(Row, 0).Value = Ys
                                    .Cells(Row, 0).Tag = Code
                                    .Cells(Row, 1).Value = Trim(f("jk_ycode") & "")
                                    .Cells(Row, 2).Value = Trim(f("jk_kormyung") & "")
                                    .Cells(Row, 3).Value = Trim(f("ys_hcode") & "")
                                    .Cells(Row, 4).Value = Trim(f("ys_mcode") & "")
                                    .Cells(Row, 5).Value = Trim(f("jk_bodanga") & "")
                                    .Cells(Row, 6).Value = Trim(f("jk_tejang") & "")
                                    If Val(f("jk_tejang") & "") >= 1 Then .Rows(Row).BackColor = ColorTranslator.FromOle(&HC0C0C0)
                                    .Cells(Row, 7).Value = Trim(f("ys_yewe") & "")
                                    .Cells(Row, 8).Value = Trim(f("jk_bogasan") & "")
                                    .Cells(Row, 9).Value = Trim(f("jk_ymd") & "")
                                    .Cells(Row, 10).Value = Trim(f("ys_jungji") & "")
                                    .Cells(Row, 11).Value = Trim(f("ys_yakgu") & "")
                                    .Cells(Row, 12).Value = Trim(f("ys_wechk") & "")
                                    SetJungjiForeColor(sprMd.ActiveSheet, Row, Ys)
                                    Row += 1
                                Next
                            End If
                    End Select
                Next
            Catch ex As Exception
                ErrLog2("sprMd display 관련 - " & ex.Message, True)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Puts the hmcc notes of Code into the grids: Gubun 0 the A notes into sprMd column 2, otherwise the A notes
    ''' into JkSpread and the C notes into Jk1Spread, column 1.
    ''' </summary>
    Private Sub Denjang(Code As String, Optional Gubun As Integer = 0)
        For Each r As DataRow In PQ("SELECT cc_gubun, cc_myung FROM hmcc WHERE cc_mccode = @p0 ORDER BY cc_gubun ASC, cc_dup ASC", Code).Rows
            Dim G As String = UCase(Trim(r("cc_gubun") & ""))
            Dim Sv As SheetView = Nothing
            If G = "A" Then Sv = If(Gubun = 0, sprMd.ActiveSheet, JkSpread.ActiveSheet)
            If G = "C" AndAlso Gubun <> 0 Then Sv = Jk1Spread.ActiveSheet
            If Sv IsNot Nothing Then Sv.Cells(Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, If(Gubun = 0, 2, 1)).Value = Trim(r("cc_myung") & "")
        Next
    End Sub

    ''' <summary>
    ''' When Code is another bundle in use on the chosen date, fills Row of Spr as a nested bundle ("M") and returns
    ''' True; False leaves the row to the drug lookup.
    ''' </summary>
    Private Function mcCheck(Spr As FpSpread, Code As String, Row As Integer) As Boolean
        If UCase(Trim(Code)) = UCase(Trim(txtCode.Text)) Then Return False
        Dim Myung As String = PV("SELECT mc_myung FROM hmc WHERE mc_code = @p0 AND (mc_jungji = '' OR mc_jungji > @p1)", Code, Ymd)
        If Myung = "" Then Return False
        With Spr.ActiveSheet
            .Cells(Row, 0).Value = Code
            .Cells(Row, 1).Value = Myung
            .Cells(Row, 4).Value = "M"
            .Cells(Row, 9).Value = 1
            .Cells(Row, 10).Value = 1
            .Cells(Row, 11).Value = 1
            .Cells(Row, 14).Value = 0
            .Rows(Row).BackColor = ColorTranslator.FromOle(&HC0E0FF)
        End With
        Return True
    End Function

    ''' <summary>
    ''' Makes cell (Row, Col) a combo of the basis kinds that Dagaju shows and Save stores by their first letter.
    ''' </summary>
    Public Sub BasisSet(ByVal sprObj As FpSpread, ByVal Row As Integer, ByVal Col As Integer)
        Dim cb As New ComboBoxCellType
        cb.ListWidth = 300
        cb.Items = {" ", "B 기준처방", "H 임의처방,단미제", "A 가미제", "S 감미제"}
        cb.Editable = True
        sprObj.ActiveSheet.Cells(Row, Col).CellType = cb
    End Sub

    ''' <summary>
    ''' SearchName gets the name of acupoint Hyul (point Gubun of 1-3) of drug YsCode from hyh, else from hhy, else "".
    ''' </summary>
    Private Sub HyulS(YsCode As String, Hyul As String, Gubun As String, ByRef SearchName As String)
        SearchName = PV("SELECT yh_hmyung FROM hyh WHERE yh_code = @p0 AND yh_hcode = @p1", YsCode, Hyul)
        If SearchName = "" Then SearchName = hyulNameSeek(Hyul)
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Init()
        MuLoad(JinChal, "00", "", "", "")
        txtCode.Focus()
    End Sub

    ''' <summary>
    ''' The bundle codes the list menu acts on: the selected rows when a block is selected, else the active row.
    ''' </summary>
    Private Function MuCodes() As List(Of String)
        MuCodes = New List(Of String)
        With MuSheet.ActiveSheet
            Dim Multi As Boolean = .SelectionCount > 1 OrElse (.SelectionCount = 1 AndAlso .GetSelection(0).RowCount > 1)
            For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If If(Multi, .IsSelected(r, 0), r = .ActiveRowIndex) AndAlso Trim(.Cells(r, 0).Value & "") <> "" Then MuCodes.Add(Trim(.Cells(r, 0).Value & ""))
            Next
        End With
    End Function

    ''' <summary>
    ''' Adds the chosen list bundles to the open bundle's items as nested bundles.
    ''' </summary>
    Private Sub 묶음에추가_Click(sender As Object, e As EventArgs)
        If Trim(txtCode.Text) = "" Then
            Msg("묶음코드를 입력하세요.!!!")
            txtCode.Focus()
            Exit Sub
        End If
        For Each Code As String In MuCodes()
            With JkSpread.ActiveSheet
                Dim Row As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                If .RowCount <= Row Then .RowCount = Row + 1
                If CodeChk(JkSpread, Code, Row) AndAlso Not mcCheck(JkSpread, Code, Row) Then Msg(Code & " 는 추가할 수 없는 묶음코드입니다.")
            End With
        Next
    End Sub

    ''' <summary>
    ''' Moves the chosen list bundles to the department in the menu button's Tag.
    ''' </summary>
    Private Sub 부서변경_Click(sender As Object, e As EventArgs)
        Dim Bu As String = Trim(sender.Tag & "")
        Dim Codes As List(Of String) = MuCodes()
        If Bu = "" OrElse Codes.Count = 0 Then Exit Sub
        If Not AuthChk(UserRecord, "한방묶음등록", "U", True) Then Exit Sub
        If Msg(String.Join(", ", Codes) & " 의 부서를 " & sender.Text & "(으)로 변경하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        For Each Code As String In Codes
            PX("UPDATE hmc SET mc_hmcode = @p0 WHERE mc_code = @p1", Bu, Code)
        Next
        TreeMcload()
        MuLoad(JinChal, "00", "", "", "")
    End Sub

End Class
