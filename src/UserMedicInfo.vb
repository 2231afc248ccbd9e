' Edits one medicine's information: a label-category combo, four text panels, a disease-code
' sheet, a photo and a popup checkbox. The THanbang flag chooses the variant everywhere: which
' model and image types are built, which repository and photo loader are used, and whether the hbr
' or br table feeds the combo. ListLoad fills the controls from a medicine code, and GetSaveData,
' GetSaveimageData and SaveKcdData read them back for saving. SetLabelGubun can only select an
' item that comboSet has already put into the list.
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class UserMedicInfo

    Public Event ClickbtnNext()
    ''' <summary> TTABLE bCUser 멤버값 사용  </summary>
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord

#Region "변수"
    Private _thanbang As Boolean = False
#End Region

#Region "property"
#Region " private value "
#End Region

#Region " property "
    ''' <summary> True : 한방 약품처리 약품 약초, </summary>
    <System.ComponentModel.DefaultValue(False)>
    Public Property THanbang As Boolean
        Set(value As Boolean)
            _thanbang = value
            ' The sheet control gets the new value at once, and it is copied again on Load.
            Me.UserMedicSangbyeong1.THanbang = value
        End Set
        Get
            Return _thanbang
        End Get
    End Property

    Public ReadOnly Property AnnaeTextVaule As String
        Get
            Return Me.UserMedicText2.TextValue
        End Get
    End Property

    Public ReadOnly Property SimsagijunTextVaule As String
        Get
            Return Me.UserMedicText4.TextValue
        End Get
    End Property
#End Region
#End Region

#Region "이벤트 ...."
    Private Sub lbGubun_MouseClick(sender As Object, e As MouseEventArgs) Handles lbGubun.MouseClick
        ' Only the ID is copied into a fresh record, and that record goes to both the permission
        ' check and the registration screen.
        Dim clsK = New clsKicho
        Dim bCUser = New pelnodexVarSetup.clsVarSetup.userRecord() With {
            .ID = Me.cUsrR.ID
        }

        ' With a blank ID nothing opens and the combo is not reloaded.
        If Not String.IsNullOrWhiteSpace(bCUser.ID) Then
            If Me.THanbang Then
                ' If the named permission is refused, returns without opening registration;
                ' otherwise opens it for group "60" with the "H" flag (the "Y" flag on the other
                ' branch).
                If Not pelnodexModCommon.modCommon.authReadFromID(bCUser, "한방분류코드등록", True) Then
                    Return
                Else
                    clsK.OpenClassCodeRegistration(pelnodexModCommon.modCommon.WSREC, pelnodexModCommon.modCommon.myCon, "60", "H", bCUser, "", True)
                End If
            Else
                If Not pelnodexModCommon.modCommon.authReadFromID(bCUser, "분류코드등록", True) Then
                    Return
                Else
                    clsK.OpenClassCodeRegistration(pelnodexModCommon.modCommon.WSREC, pelnodexModCommon.modCommon.myCon, "60", "Y", bCUser, "", True)
                End If
            End If
            ' Reloads the list so categories registered just now show up.
            comboSet()
        End If

    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Passes the click to the container through ClickbtnNext.
        RaiseEvent ClickbtnNext()

    End Sub

#End Region

#Region "Methods"
    Public Sub New()
        InitializeComponent()

        ' Skips the database query in the designer. At construction THanbang is still False, so
        ' the list comes from br until comboSet runs again.
        If System.ComponentModel.LicenseManager.UsageMode <> System.ComponentModel.LicenseUsageMode.Designtime Then
            comboSet()

        End If
    End Sub

    Public Sub Clear()
        cmb라벨구분.EditValue = ""
        Me.UserMedicText1.Clear()
        Me.UserMedicText2.Clear()
        Me.UserMedicText3.Clear()
        Me.UserMedicText4.Clear()
        Me.UserMedicSangbyeong1.SpreadClear()
        Me.UserMedicPhoto1.Clear()
        Me.chk처방등록시무조건팝업.Checked = False

    End Sub

    ''' <summary>
    ''' The return type is Object; the value is a MedInfoModel or an HmedInfoModel, depending on
    ''' THanbang.
    ''' </summary>
    Public Function GetSaveData()
        Return GetSaveTextData()

    End Function

    Private Function GetSaveTextData() As MedInfoModel
        Dim medData As MedInfoModel
        If THanbang Then
            medData = New HmedInfoModel
        Else
            medData = New MedInfoModel
        End If

        ' For the text "00123  Name", splitting on spaces gives "00123" as the first element.
        ' Empty text gives one empty element, so index 0 is always present.
        Dim arrStr = cmb라벨구분.Text.Split(" ")

        medData.Labelgubun = arrStr(0)
        medData.Hyoneung = Me.UserMedicText1.TextValue
        medData.Annae = Me.UserMedicText2.TextValue
        medData.Bogwan = Me.UserMedicText3.TextValue
        medData.Simsagijun = Me.UserMedicText4.TextValue
        ' Stores the checkbox as "1" or "0", which the load methods read back.
        medData.Etc1 = If(chk처방등록시무조건팝업.Checked = True, "1", "0")

        Return medData
    End Function

    Public Function GetSaveimageData()
        If THanbang Then
            Return HgetimageData()
        Else
            Return GetimageData()
        End If
    End Function

    Private Function GetimageData()
        Dim Image As New MedinfoImageModel
        Image.Image = Me.UserMedicPhoto1.Photo

        Return Image
    End Function

    Private Function HgetimageData()
        Dim Image As New HmedinfoImageModel
        Image.Image = Me.UserMedicPhoto1.Photo

        Return Image
    End Function


    ''' <summary>
    ''' Sends the load to the repository that matches THanbang.
    ''' </summary>
    Private Sub LoadMedData(code As String)
        If THanbang Then
            HloadData(code)
        Else
            LoadData(code)
        End If
    End Sub


    Private Sub HloadData(code As String)
        Dim medData As HmedInfoModel

        medData = HmedInfoRepository.GetMedData(code)

        SetLabelGubun(medData.Labelgubun)
        UserMedicText1.TextValue = medData.Hyoneung
        UserMedicText2.TextValue = medData.Annae
        UserMedicText3.TextValue = medData.Bogwan
        UserMedicText4.TextValue = medData.Simsagijun
        ' Any value other than "1", including Nothing, unchecks the box.
        If medData.Etc1 = "1" Then
            chk처방등록시무조건팝업.Checked = True
        Else
            chk처방등록시무조건팝업.Checked = False
        End If
    End Sub

    Private Sub LoadData(code As String)
        Dim medData As MedInfoModel

        medData = MedInfoRepository.GetMedData(code)

        SetLabelGubun(medData.Labelgubun)
        UserMedicText1.TextValue = medData.Hyoneung
        UserMedicText2.TextValue = medData.Annae
        UserMedicText3.TextValue = medData.Bogwan
        UserMedicText4.TextValue = medData.Simsagijun
        If medData.Etc1 = "1" Then
            chk처방등록시무조건팝업.Checked = True
        Else
            chk처방등록시무조건팝업.Checked = False
        End If
    End Sub

    Private Sub SetLabelGubun(code As String)
        Dim tableName As String = If(THanbang, "hbr", "br")
        ' A Nothing code becomes an empty string before escaping, so the quoted SQL literal stays
        ' well formed.
        Dim safeCode As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(code, ""))
        ' Matches rows in group "60" whose five characters from position 3 equal the code; for
        ' example, br_code "6000123" matches "00123".
        Dim sql As String =
                $" SELECT br_code, br_myung FROM {tableName} 
    WHERE LEFT(br_code, 2) = '60'
    AND MID(br_code, 3, 5) = '{safeCode}'"

        Using Reader = pelnodexModCommon.modCommon.MyReader(pelnodexModCommon.modCommon.myCon, sql, pelnodexModCommon.modCommon.WSREC.DBDir)

            ' The combo is set only when such a row exists; otherwise it keeps its previous value.
            If Reader.Read() Then cmb라벨구분.SetValue(code)
        End Using
    End Sub

    Public Function SaveKcdData()
        Return Me.UserMedicSangbyeong1.SaveSpreadData()

    End Function

    Public Sub ListLoad(code As String, Optional han As Boolean = False)
        ' Fills the text fields, then the disease sheet (with the separate han flag, not
        ' THanbang), then the photo.
        LoadMedData(code)
        ListLoadSangbyong(code, han)
        ListLoadMedicImage(code)
    End Sub

    Private Sub ListLoadSangbyong(code As String, han As Boolean)
        UserMedicSangbyeong1.ListLoad(code, han)
    End Sub

    Private Sub ListLoadMedicImage(code As String)
        If THanbang Then
            Me.UserMedicPhoto1.HloadImage(code)
        Else
            Me.UserMedicPhoto1.LoadImage(code)
        End If
    End Sub

    Public Sub comboSet()
        Dim tableName As String = If(THanbang, "hbr", "br")
        Dim sql As String = $"Select br_code, br_myung FROM {tableName} WHERE LEFT(br_code, 2) = '60'"
        Using Reader = pelnodexModCommon.modCommon.MyReader(pelnodexModCommon.modCommon.myCon, sql, pelnodexModCommon.modCommon.WSREC.DBDir)
            ' The list is cleared before refilling so a reload does not duplicate items.
            cmb라벨구분.Properties.Items.Clear()
            While Reader.Read
                ' Takes up to seven characters from position 3 as the item value, so "6000123"
                ' gives "00123" with the display text "00123  name". Appending "" turns a DBNull
                ' name into an empty string before Trim.
                Dim tmpStr = Mid(Reader("br_code"), 3, 7)
                Me.cmb라벨구분.AddItem(tmpStr, tmpStr & "  " & Trim(Reader("br_myung") & ""))
            End While
        End Using

    End Sub

    Public Function GetImageToBytes()
        Return Me.UserMedicPhoto1.Photo
    End Function

#End Region


    Private Sub cmb라벨구분_Leave(sender As Object, e As EventArgs) Handles cmb라벨구분.Leave
        ' On leaving, the edit value is cut back to the bare code, dropping the name typed or
        ' shown after the first space.
        SetFullTextComboEdit(sender)
    End Sub

    Private Sub SetFullTextComboEdit(cmb As DevExpress.XtraEditors.ComboBoxEdit)
        Dim arrStr = cmb.Text.Split(" ")(0)
        cmb.SetValue(arrStr)
    End Sub

    Private Sub UserMedicInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Passes the current user and the variant flag to the sheet control before it is used.
        Me.UserMedicSangbyeong1._currentUser = Me.cUsrR
        Me.UserMedicSangbyeong1.THanbang = Me.THanbang
    End Sub

    Private Sub lbGubun_MouseEnter(sender As Object, e As EventArgs) Handles lbGubun.MouseEnter

        ' Highlights the label on hover; MouseLeave restores a lighter shade.
        sender.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 192, 192))
    End Sub

    Private Sub lbGubun_MouseLeave(sender As Object, e As EventArgs) Handles lbGubun.MouseLeave

        sender.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 225, 225))
    End Sub
End Class
