' A user control for editing a classification: a code text box, a large-class combo, a
' medium-class combo and a small-class text box. At runtime the constructor fills the large-class
' list from SugaClassBaseRepository. Picking a large class reloads the medium-class list for it.
' ListLoad fills the fields from the first row of a DataTable, looking up names through the
' repository. Save reads the codes back out of the "code name" combo texts.
Imports System.Windows.Forms
Imports pelnodexModels.Spreadsheets

Public Class UserSugaClassBases
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Property _isLoading As Boolean = False
    Public Sub New()
        MyBase.New
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If System.ComponentModel.LicenseManager.UsageMode <> System.ComponentModel.LicenseUsageMode.Designtime Then
            SetLclassComboBox()
        End If
    End Sub

    Private Sub SetLclassComboBox()
        cmbLclass.Properties.Items.Clear()
        Dim scbLList As List(Of SugaClassBasesModel) = SugaClassBaseRepository.GetSCBLclassData()
        For Each scbL As SugaClassBasesModel In scbLList
            ' Each item is "code name"; later steps take everything before the first space as the
            ' code.
            cmbLclass.Properties.Items.Add($"{scbL.Lclass} {scbL.Lclassname}")
        Next
    End Sub
    Private Sub SetmcalssComboBox()
        Dim sTmp As String = CStr(If(cmbLclass.EditValue, ""))
        ' For example, "01 Food" yields "01"; an empty selection passes "" to the repository.
        Dim Lclass As String = sTmp.Split(" "c)(0)
        cmbMclass.Properties.Items.Clear()
        Dim scbMList As List(Of SugaClassBasesModel) = SugaClassBaseRepository.GetSCBMclassData(Lclass)
        For Each scbM As SugaClassBasesModel In scbMList
            ' Rows missing either the code or the name are not listed.
            If Not String.IsNullOrWhiteSpace(scbM.Mclass) AndAlso Not String.IsNullOrWhiteSpace(scbM.Mclassname) Then
                cmbMclass.Properties.Items.Add($"{scbM.Mclass} {scbM.Mclassname}")
            End If
        Next
    End Sub

    Private Function getData(ByVal dT As DataTable)
        Dim scb As New SugaClassBasesModel
        ' Appending "" turns DBNull into an empty string before Trim; only row 0 is read, so an
        ' empty table throws.
        scb.YsClass = Trim(dT.Rows(0).Item("ys_class") & "")
        scb.Lclass = Trim(dT.Rows(0).Item("ys_lclass") & "")
        scb.Mclass = Trim(dT.Rows(0).Item("ys_mclass") & "")
        scb.Sclass = Trim(dT.Rows(0).Item("ys_sclass") & "")
        Dim scW As SugaClassBasesModel = SetClassSeek(scb)

        Return scW
    End Function

    Friend Sub ListLoad(ByVal dT As DataTable)
        txtbunruucode.EditValue = Trim(dT.Rows(0).Item("ys_class") & "")
        Dim scW As SugaClassBasesModel = getData(dT)
        ' If the lookup finds nothing, only the code text box has been filled.
        If scW Is Nothing Then Exit Sub
        cmbLclass.EditValue = $"{scW.Lclass} {scW.Lclassname}"
        cmbMclass.EditValue = $"{scW.Mclass} {scW.Mclassname}"
        txtSclass.EditValue = Trim(dT.Rows(0).Item("ys_sclass") & "")
    End Sub

    Private Function SetClassSeek(scb As SugaClassBasesModel) As SugaClassBasesModel
        Return SugaClassBaseRepository.GetClassSeek(scb)

    End Function

    Public Function Save() As SugaClassBasesModel
        Dim scw As New SugaClassBasesModel
        Dim sL As String = CStr(If(cmbLclass.EditValue, ""))
        Dim sM As String = CStr(If(cmbMclass.EditValue, ""))
        Dim arL() As String = sL.Split(" "c)
        Dim arM() As String = sM.Split(" "c)
        Dim s_L As String = arL(0)
        Dim s_M As String = arM(0)
        ' With no large class chosen, the medium code is dropped and the small class is blanked on
        ' screen as well as in the result.
        If String.IsNullOrWhiteSpace(sL) Then
            s_M = ""
            txtSclass.EditValue = ""
        End If
        scw.YsClass = txtbunruucode.EditValue
        scw.Lclass = s_L
        scw.Mclass = s_M
        scw.Sclass = txtSclass.EditValue
        Return scw
    End Function

    Public Sub clear()
        ' Only values are reset; the combo item lists are kept.
        txtbunruucode.EditValue = Nothing
        cmbLclass.EditValue = Nothing
        cmbMclass.EditValue = Nothing
        txtSclass.EditValue = Nothing
    End Sub

    Private Sub UserSugaClassBase_Load(sender As Object, e As EventArgs) Handles Me.Load
        _isLoading = True
    End Sub

    Private Sub cmbLclass_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbLclass.SelectedValueChanged
        ' A non-blank large class clears the medium choice before reloading its items; a blank one
        ' empties the medium list and the small class.
        If Not String.IsNullOrWhiteSpace(cmbLclass.EditValue) Then
            cmbMclass.EditValue = Nothing
            SetmcalssComboBox()
        Else
            cmbMclass.Properties.Items.Clear()
            cmbMclass.EditValue = Nothing
            txtSclass.EditValue = Nothing
        End If
    End Sub

End Class
