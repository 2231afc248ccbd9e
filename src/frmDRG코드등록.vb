' Backs an entry form for codes tied to a date, with a code box, related text fields and two
' spreadsheet grids. On load, the form checks the user's permission and closes itself if access is
' refused; otherwise it sets its title. Clear resets the inputs and rebuilds the main grid with
' 100 blank rows.
Imports pelnodexModCommon.modCommon

Partial Public Class frmDRG코드등록
    Inherits DevExpress.XtraBars.FluentDesignSystem.FluentDesignForm

    Dim _Isloading As Boolean = False
    Private ReadOnly Property ActiveDrgSheet As FarPoint.Win.Spread.SheetView
        Get
            Return sprDrg.ActiveSheet
        End Get
    End Property
    Private ReadOnly Property ActiveDataSheet As FarPoint.Win.Spread.SheetView
        Get
            Return SprData.ActiveSheet
        End Get
    End Property
    ''' <summary>
    ''' Turns the picker's value into an eight-digit yyyyMMdd string.
    ''' </summary>
    Private ReadOnly Property Ymd As String
        Get
            Return sFormat(dtpYmd.EditValue, "yyyyMMdd")
        End Get
    End Property
    Private Property DrCode As String
        Get
            Return Trim$(txtCode.Text)
        End Get
        Set(value As String)
            ' Numeric input is zero-padded to eight digits, so "42" becomes "00000042"; other text
            ' is stored unchanged.
            txtCode.Text = If(IsNumeric(value), sFormat(value, "00000000"), value)
        End Set
    End Property

    Dim ProgNm As String = "DRG코드등록"

    Public Sub New()
        InitializeComponent()

        dtpYmd.EditValue = Now
        ActiveDrgSheet.RowCount = 100
        cmdSdr.Visible = True
    End Sub

    Private Sub frmDRG코드등록_Load(sender As Object, e As EventArgs) Handles Me.Load
        _Isloading = True
        ' When the check fails, the form is disposed and the title is never set.
        If AuthChk(cUsrR, ProgNm, "s", True) = False Then MyBase.Dispose() : Exit Sub
        Me.Text = SetFormText(ProgNm, cUsrR.ID)
    End Sub

    Private Sub SearchTextInSpread(spread As FarPoint.Win.Spread.FpSpread, e As FarPoint.Win.Spread.CellClickEventArgs)
        ' Only a right-click opens the sheet search.
        If e.Button = MouseButtons.Right Then
            ShowSheetSearch(spread.ActiveSheet, e)
        End If
    End Sub

    Private Sub Clear()
        dtpYmd.EditValue = Date.Now
        txtCode.Text = ""
        txtYcode.Text = ""
        txtMyung.Text = ""
        txtIb.Text = ""
        txtSkcode.Text = ""

        ClearSpread()
    End Sub

    Private Sub ClearSpread()
        ' Dropping to zero rows clears every row before 100 empty rows are restored, matching the
        ' constructor's starting size.
        ActiveDrgSheet.RowCount = 0
        ActiveDrgSheet.RowCount += 100
    End Sub
End Class
