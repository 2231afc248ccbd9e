' A data-entry form whose records are keyed by business unit, date and the selected navigation
' page, with all loading, saving and deleting delegated to a controller injected through
' SetController. The form reports its current business unit, date and page tag through its
' interface members, which is what GetDefaultFoodStaffModel packs into a new model. After a
' successful save or delete, and on business-unit or page changes, it clears the inputs and asks
' the controller to reload. The _isLoaded flag keeps change events inert until the first load has
' finished.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup.clsVarSetup
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpressLib.ComboBoxEditL.Extensions

Public Class Frm병원관련등록
    Implements I병원관련등록

    ''' <summary>
    ''' Used by ClearWithDate, the Load handler and MUsrR, so SetController must run before the form
    ''' loads.
    ''' </summary>
    Private _cont As 병원관련등록Controller
    ''' <summary>
    ''' Becomes True only after the first controller load, so change handlers fired during setup
    ''' return early.
    ''' </summary>
    Private _isLoaded As Boolean

#Region "Methods"
    ''' <summary>
    ''' Setting the date fires the date-change handler, which refreshes the info text once the form
    ''' is loaded.
    ''' </summary>
    Private Sub ClearWithDate()
        Me.dteYmd.EditValue = Now
        _cont.Clear()
    End Sub
    ''' <summary>
    ''' An empty list leaves the combo empty and enabled; a single item disables it so the only
    ''' business unit cannot be changed.
    ''' </summary>
    Private Sub AddComboBoxOfSaup()
        Dim saupList As List(Of String) = DoctorRepository.GetSaups()
        If saupList.Count = 0 Then Exit Sub
        For Each saup As String In saupList
            ' The item value is the bare code, and the display text adds a suffix.
            cmbSaup.AddItem(saup, saup & " 사업자")
        Next

        cmbSaup.SelectedIndex = 0
        If cmbSaup.Properties.Items.Count < 2 Then cmbSaup.Enabled = False
    End Sub

    Private Sub NavigationPane1_StateChanging(sender As Object, e As StateChangingEventArgs) Handles NavigationPane1.StateChanging
        ' Blocks collapsing so the pane stays expanded.
        If e.State = NavigationPaneState.Collapsed Then
            e.Cancel = True
        End If
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' On failure the inputs are kept so the user can correct them.
        If _cont.Save() Then
            ClearWithDate()
            _cont.Load()
        End If
    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If _cont.Delete() Then
            ClearWithDate()
            _cont.Load()
        End If
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ClearWithDate()
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub FrmFoodStaff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _cont.Load()
        _isLoaded = True
    End Sub


    Private Sub dteYmd_Properties_EditValueChanged(sender As Object, e As EventArgs) Handles dteYmd.EditValueChanged
        If Not _isLoaded Then Exit Sub
    End Sub
    Private Sub cmbSaup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSaup.SelectedIndexChanged
        If Not _isLoaded Then Exit Sub
        ClearWithDate()
        _cont.Load()
    End Sub

    Private Sub NavigationPane1_SelectedPageChanged(sender As Object, e As SelectedPageChangedEventArgs) Handles NavigationPane1.SelectedPageChanged
        If Not _isLoaded Then Exit Sub
        ' Points the view at the newly shown page's control before reloading.
        SelectedControl.SetView(Me)
        ClearWithDate()
        _cont.Load()
    End Sub

#End Region

#Region "Implements"
    Public Sub New()
        Me.InitializeComponent()
        SpreadSetCursor(Me)
        SetTextBoxesInFormToSelectAll(Me)
        SelectedControl.SetView(Me)
    End Sub

    Public Sub Init() Implements I병원관련등록.Init
        AddComboBoxOfSaup()
        dteYmd.EditValue = Now
    End Sub

    Public ReadOnly Property MUsrR As userRecord Implements I병원관련등록.MUsrR
        Get
            Return _cont.MUsrR
        End Get
    End Property

    Public ReadOnly Property SelectedControl As IFoodStaff Implements I병원관련등록.SelectedControl
        Get
            ' Assumes the first control on each page implements IFoodStaff; otherwise the cast
            ' throws.
            Return CType(CType(Me.NavigationPane1.SelectedPage, NavigationPage).Controls(0), IFoodStaff)
        End Get
    End Property

    Public ReadOnly Property Saup As String Implements I병원관련등록.Saup
        Get
            Return cmbSaup.GetValue
        End Get
    End Property

    Public Property Ymd As String Implements I병원관련등록.Ymd
        Get
            ' Returns eight digits, year then month then day.
            Return dteYmd.DateTime.ToString("yyyyMMdd")
        End Get
        Set(value As String)
            dteYmd.EditValue = getDate(value, Date.MinValue)
        End Set
    End Property
    Public ReadOnly Property Gubun As String Implements I병원관련등록.Gubun
        Get
            ' The page Tag is the record kind; a page without a Tag throws here.
            Return CType(Me.NavigationPane1.SelectedPage, NavigationPage).Tag.ToString
        End Get
    End Property

    ''' <summary>
    ''' etc1 and etc2 default to "0".
    ''' </summary>
    Public Function GetDefaultFoodStaffModel() As FoodStaffModel Implements I병원관련등록.GetDefaultFoodStaffModel
        Return New FoodStaffModel With
        {
            .saup = Saup,
            .ymd = Ymd,
            .gubun = Gubun,
            .etc1 = "0",
            .etc2 = "0"
        }
    End Function


    Public Sub SetController(controller As 병원관련등록Controller) Implements I병원관련등록.SetController
        _cont = controller
    End Sub

    Public Sub SetInfoText(text As String) Implements I병원관련등록.SetInfoText
        lblInfo.Text = text
    End Sub
#End Region
    Private Sub Frm병원관련등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Records a logout only when the user record carries a positive log key.
        If Me.MUsrR.plogAuto > 0 Then
            LoginLogInsert_Out(CInt(Me.MUsrR.plogAuto))
        End If

        Me.Dispose()
    End Sub

    Private Sub dteYmd_EditValueChanged(sender As Object, e As EventArgs) Handles dteYmd.EditValueChanged
        If Not _isLoaded Then Exit Sub
        ' Refreshes the info text from the selected page's control for the new date.
        SetInfoText(Me.SelectedControl.GetInformationText)
    End Sub
End Class
