' Shows replacement-code records in a spreadsheet grid and lets the user open a code's
' registration dialog from it. LoadList fills the first sheet from the repository, greying
' old-code cells when a row repeats the previous row's code. Double-clicking a data cell passes
' that row's code and the user record set by SetUsrR to FormUtils, so SetUsrR should run before
' any double-click. Header clicks sort, and right-clicks on headers open a sheet search; Print and
' SaveExcel hand the grid to shared spread helpers.
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread

Public Class YsRepListControl
    Dim _mUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Private ReadOnly Property Sv As SheetView
        Get
            Return sprYs.Sheets(0)
        End Get
    End Property

    Private Sub sprYs_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprYs.CellDoubleClick
        If Not e.ColumnHeader Then
            ' The first two characters of the column Tag pick the code column, so a tag starting
            ' with "대체" reads the "대체코드" cell of that row.
            Dim ch As String = Strings.Left(Sv.Columns(e.Column).Tag, 2)
            Dim code As String = CellX(Sv, e.Row, String.Format("{0}코드", ch)).Value
            FormUtils.Show약수가등록(_mUsrR, code)
        End If
    End Sub

    Private Sub sprYs_CellClick(sender As Object, e As CellClickEventArgs) Handles sprYs.CellClick
        If e.ColumnHeader Then
            ' Sorting runs on every header click; the search only opens for right-clicks.
            SpreadSort(sender, e)
            SearchTextInSpread(sender, e)
        End If
    End Sub

    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

    End Sub
    Public Sub LoadList()
        Dim lst = YsYsrepRepository.GetList()
        ' Setting the count to zero first drops the previous load's rows and formatting before
        ' resizing to the new list.
        Sv.RowCount = 0
        Sv.RowCount = lst.Count

        Dim row As Integer = Nothing
        Dim code As String = Nothing
        For Each r In lst
            ' Consecutive records with the same old code grey the repeat, e.g. codes A, A, B grey
            ' only the second row's old-code and old-name cells.
            If code = r.Code Then
                CellX(Sv, row, Sv.Columns("기존코드").Index, row, Sv.Columns("기존명칭").Index).ForeColor = Color.FromArgb(192, 192, 192)
            End If
            CellX(Sv, row, "기존중지일자").Value = sFormat(r.Jungji, "0000-00-00")
            CellX(Sv, row, "기존코드").Value = r.Code
            CellX(Sv, row, "기존명칭").Value = r.Name
            CellX(Sv, row, "대체적용일자").Value = sFormat(r.Ymd, "0000-00-00")
            CellX(Sv, row, "대체중지일자").Value = sFormat(r.Rjungji, "0000-00-00")
            CellX(Sv, row, "대체코드").Value = r.Rcode
            CellX(Sv, row, "대체명칭").Value = r.Rname
            row += 1

            code = r.Code
        Next
    End Sub

    Public Sub SetUsrR(mUsrR As pelnodexVarSetup.clsVarSetup.userRecord)
        _mUsrR = mUsrR
    End Sub

    Private Sub SearchTextInSpread(spread As FpSpread, e As CellClickEventArgs)
        ' Requires a header right-click whose row index is not zero.
        If e.ColumnHeader AndAlso Not e.Row = 0 AndAlso e.Button = MouseButtons.Right Then
            ShowSheetSearch(spread.ActiveSheet, e)
        End If
    End Sub

    Public Sub Print(prtYmd As String, Optional showPrtDialog As Boolean = False, Optional preview As Boolean = False)
        PrtSet(sprYs, "< 대 체 코 드 자 료 >", "", "", "20,20,20,20,0.9,L", prtYmd, showPrtDialog, preview)
    End Sub

    Public Sub SaveExcel()
        pelnodexModComSpread.modComSpread.SaveExcel("대체코드 리스트", sprYs, True)
    End Sub
End Class


Public Class FormUtils

    Public Shared Sub Show약수가등록(mUsrR As pelnodexVarSetup.clsVarSetup.userRecord, code As String)
        Dim frm = New frm약수가등록() With {
            .cUsrR = mUsrR,
            .Text = $"약수가등록[{mUsrR.ID}]",
            .OrderLoadChk = True
        }
        frm.YakgaQuery_SugaQuery_JaeQuery(code, "", "", "")
        ' Manual start position is needed for the top-left Location to take effect.
        frm.StartPosition = FormStartPosition.Manual
        frm.Location = New Point(0, 0)

        frm.ShowDialog()
        ' ShowDialog does not dispose the form on close, so it is released here.
        frm.Dispose()
    End Sub
End Class
