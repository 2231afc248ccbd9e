Option Strict Off
' Members of frm묶음등록 that its code calls and only its herbal twin held.
Imports FarPoint.Win.Spread.CellType

Partial Public Class frm묶음등록

    ''' <summary>
    ''' Makes column 2 (G) of both item grids a combo of the coverage kinds that Dagaju shows and Save stores by
    ''' their first character.
    ''' </summary>
    Private Sub SprJKComboset()
        Dim ct As New ComboBoxCellType()
        ct.ListWidth = 300
        ct.Items = {"0 급여", "1 보험100%", "2 비급여", "3 100/100", "5 삭제", "6 삭제(공상제외)", "7 자보환자납부액", "8 Free(지원실미전송)",
                    "9 Free", "A 100/50", "B 100/80", "D 100/30", "E 100/90"}
        ct.Editable = True
        BundleItemSheet.ActiveSheet.Columns(2).CellType = ct
        ItemSpreadC.ActiveSheet.Columns(2).CellType = ct
    End Sub

End Class
