' pelnodexModComSpread: a spread's code column that looks up the code typed (Enter) or picked (combo) and reports it.
Imports FarPoint.Win.Spread

Namespace Global.pelnodexModComSpread
    Partial Public Module modComSpread
    ''' <summary>
    ''' Reports a code confirmed in one sheet with its row through SprKeyEnter or SprComboCloseUp;
    ''' while CodeCol is still -1, before SetEvent_YsCode, no column matches and neither handler
    ''' acts.
    ''' </summary>
    Public Class Event_SpreadCodeSearch
        Public Structure DataStruct
            Public Code As String
            Public sprRow As Integer
        End Structure

        Public Event SprComboCloseUp(e As DataStruct)
        Public Event SprKeyEnter(e As DataStruct)

        Private WithEvents Spr As FpSpread
        Private ReadOnly SheetIndex As Integer
        Private CodeCol As Integer = -1
        ''' <summary>
        ''' H checks hyj, Y checks yj; the same letter is passed to YsSearch.
        ''' </summary>
        Private Yh As String = "Y"

        Public Sub New(spread As FpSpread, sheetIndex As Integer)
            Spr = spread
            Me.SheetIndex = sheetIndex
        End Sub

        ''' <summary>The drug/fee code column; hanbang looks in the herbal tables.</summary>
        Public Sub SetEvent_YsCode(col As Integer, ymd As String, hanbang As Boolean, tag As Object)
            CodeCol = col
            Yh = If(hanbang, "H", "Y")
        End Sub

        Private Sub Spr_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles Spr.DialogKey
            Dim sh = Spr.Sheets(SheetIndex)
            If e.KeyData <> Keys.Enter OrElse sh.ActiveColumnIndex <> CodeCol Then Return
            Dim code = Trim(sh.Cells(sh.ActiveRowIndex, CodeCol).Text)
            ' An empty code, or one with no row in the chosen table, opens the seek; OrElse keeps
            ' an empty code from being counted.
            If code = "" OrElse briroLix.PV($"SELECT COUNT(*) FROM {If(Yh = "H", "hyj", "yj")} WHERE ys_code = @p0", code) = 0 Then
                DllReflection("pelnodexSeek.dll", "clsSeek").YsSearch(WSREC, myCon, "", "", code, Yh)
            End If
            ' The event carries the code read before the seek and is skipped for an empty cell.
            If code <> "" Then RaiseEvent SprKeyEnter(New DataStruct With {.Code = code, .sprRow = sh.ActiveRowIndex})
        End Sub

        Private Sub Spr_ComboCloseUp(sender As Object, e As EditorNotifyEventArgs) Handles Spr.ComboCloseUp
            ' Combos in other columns are ignored.
            If e.Column <> CodeCol Then Return
            Dim code = Trim(Spr.Sheets(SheetIndex).Cells(e.Row, CodeCol).Text)
            If code <> "" Then RaiseEvent SprComboCloseUp(New DataStruct With {.Code = code, .sprRow = e.Row})
        End Sub
    End Class
    End Module
End Namespace
