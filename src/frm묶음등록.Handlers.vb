' Handlers of frm묶음등록 that its buttons and combos call for: groups, equipment, cancel, delete, exit, group registration.
Imports DevExpress.XtraEditors

Partial Public Class frm묶음등록

    ''' <summary>
    ''' Fills the entered group combo from groupbase (section 00, gubun = department): large groups, the middle groups of
    ''' the chosen large group, or the small groups of the chosen middle group; the chosen code stays chosen.
    ''' </summary>
    Private Sub cmbGroup_Enter(sender As Object, e As EventArgs) Handles cmbLgroup.Enter, cmbMgroup.Enter, cmbSgroup.Enter
        Dim cmb As ComboBoxEdit = sender, Lv As Integer = 0, L As String = "", M As String = ""
        If Trim(Buser) = "" Then
            Msg("부서를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If cmb IsNot cmbLgroup Then
            L = Trim(Strings.Left(cmbLgroup.Text, 10)) : Lv = 1
            If cmb Is cmbSgroup Then M = Trim(Strings.Left(cmbMgroup.Text, 10)) : Lv = 2
            If L = "" OrElse (Lv = 2 AndAlso M = "") Then cmb.Properties.Items.Clear() : Exit Sub
        End If
        Dim Cur As String = Trim(Strings.Left(cmb.Text, 10))
        SetGroupComboBox(cmb, "00", Buser, Lv, L, M)
        If Cur <> "" Then cmb.SetValue(Cur)
    End Sub

    ''' <summary>The sub-equipment list follows the chosen equipment (kt 45 rows whose kt_kita is its code).</summary>
    Private Sub cmbjangbi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbjangbi.SelectedIndexChanged
        cmbSjangbi.Text = ""
        ComboSet(cmbSjangbi, Strings.Left(cmbjangbi.Text, 2))
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Init()
        txtCode.Focus()
    End Sub

    ''' <summary>Deletes the open bundle (mc of every room, mce, mcc) after the right check and a confirmation.</summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim Code As String = Trim(txtCode.Text)
        If Code = "" Then
            Msg("묶음코드를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        End If
        If AuthChk(cUsrR, "묶음등록", "d", True) = False Then Exit Sub
        If Msg(Code & " 를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        PX("DELETE FROM mc WHERE mc_code = @p0", Code)
        PX("DELETE FROM mce WHERE mce_code = @p0", Code)
        PX("DELETE FROM mcc WHERE cc_mccode = @p0", Code)
        Init()
        TreeMcload()
        MuLoad(JinChal, "00", "", "", "")
        txtCode.Focus()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    ''' <summary>Opens the group registration for the bundles of the chosen department.</summary>
    Private Sub cmdGroupbase_Click(sender As Object, e As EventArgs) Handles cmdGroupbase.Click
        If Trim(Buser) = "" Then
            Msg("부서를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Call New clsKicho().groupBaseAdd("00", "묶음", Buser, Trim(Mid(DepartmentCombo.Text, 3)), cUsrR, "묶음등록")
    End Sub

End Class
