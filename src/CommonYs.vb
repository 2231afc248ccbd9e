' Builds shared UI pieces: dropdown cell types for spread columns, menu bar buttons, and a picker
' over code lists. SetSpreadGcComboBoxCellType is the entry point for sheets and asks the two
' private builders for a new combo cell type for each column. CreateBarButtonItem and
' ShowDialogFromYCodeList stand alone and keep no state between calls.
Imports pelnodexModCommon
Imports DevExpress.XtraBars

Public Class CommonYs
    ''' <summary>
    ''' Each list starts with an empty item so a cell can be left blank. 보험 and 의료보호 get six codes.
    ''' Any other value falls to Case Else and gets eleven codes after the blank, including the A,
    ''' B, D and E ratios. When hanbang is True the "8" entry is left out, which gives ten codes.
    ''' </summary>
    Private Shared Function GetGcComboBoxCellTypeOfGu(yuhyung As GuYuhyung, hanbang As Boolean) As GrapeCity.Win.Spread.InputMan.CellType.GcComboBoxCellType
        Dim gcComboController As New clsSpread.GcComboCellController(200, 700, 0, 0)

        gcComboController.ColumnAdd("", 200)
        gcComboController.ItemsAdd({""})

        Select Case yuhyung
            Case GuYuhyung.보험, GuYuhyung.의료보호
                gcComboController.ItemsAdd({"1 보험100%"})
                gcComboController.ItemsAdd({"3 비급여"})
                gcComboController.ItemsAdd({"4 100/100"})
                gcComboController.ItemsAdd({"5 삭제"})
                gcComboController.ItemsAdd({"6 삭제(공상제외)"})
                gcComboController.ItemsAdd({"9 Free"})
            Case Else
                gcComboController.ItemsAdd({"1 보험100%"})
                gcComboController.ItemsAdd({"3 비급여"})
                gcComboController.ItemsAdd({"4 100/100"})
                gcComboController.ItemsAdd({"5 삭제"})
                gcComboController.ItemsAdd({"6 삭제(공상제외)"})
                If hanbang = False Then gcComboController.ItemsAdd({"8 Self(지원실미전송)"})
                gcComboController.ItemsAdd({"9 Free"})
                gcComboController.ItemsAdd({"A 100/50"})
                gcComboController.ItemsAdd({"B 100/80"})
                gcComboController.ItemsAdd({"D 100/30"})
                gcComboController.ItemsAdd({"E 100/90"})
        End Select

        Return gcComboController.gcComboCellType
    End Function
    ''' <summary>
    ''' A fixed two-item list with no blank entry, built separately for each of the 보, 자 and 산
    ''' columns.
    ''' </summary>
    Private Shared Function GetGcComboBoxCellTypeOfBoJaSan() As GrapeCity.Win.Spread.InputMan.CellType.GcComboBoxCellType
        Dim crBoja As New clsSpread.GcComboCellController(100, 700, 0, 0)

        crBoja.ColumnAdd("", 100)
        crBoja.ItemsAdd({"1 재료대"})
        crBoja.ItemsAdd({"2 행위료"})

        Return crBoja.gcComboCellType
    End Function
    ''' <summary>
    ''' Loops over every sheet and calls a builder once per column, so no two columns share a cell
    ''' type instance. G1 uses the 보험 list, while G2 (자보) and G3 (산재) both reach the Case Else
    ''' branch and get the longer list.
    ''' </summary>
    Public Shared Sub SetSpreadGcComboBoxCellType(spread As FarPoint.Win.Spread.FpSpread, hanbang As Boolean)
        For Each sheet As FarPoint.Win.Spread.SheetView In spread.Sheets
            sheet.Columns("G1").CellType = GetGcComboBoxCellTypeOfGu(GuYuhyung.보험, hanbang)
            sheet.Columns("G2").CellType = GetGcComboBoxCellTypeOfGu(GuYuhyung.자보, hanbang)
            sheet.Columns("G3").CellType = GetGcComboBoxCellTypeOfGu(GuYuhyung.산재, hanbang)
            sheet.Columns("보").CellType = GetGcComboBoxCellTypeOfBoJaSan()
            sheet.Columns("자").CellType = GetGcComboBoxCellTypeOfBoJaSan()
            sheet.Columns("산").CellType = GetGcComboBoxCellTypeOfBoJaSan()
        Next
    End Sub
    ''' <summary>
    ''' Tag is stored as given for the caller to read back later, and ForeColor changes only the
    ''' item's normal appearance when it is shown in a menu.
    ''' </summary>
    Public Shared Function CreateBarButtonItem(barManager As BarManager, Text As String, Tag As String, ForeColor As Color) As BarButtonItem
        Dim btnNormal As New BarButtonItem(barManager, Text)
        btnNormal.Tag = Tag
        btnNormal.ItemInMenuAppearance.Normal.ForeColor = ForeColor

        Return btnNormal
    End Function

    ''' <summary>
    ''' The selection dialog opens only when the lookup returns more than one entry. The method
    ''' returns an empty string both when nothing matches and when exactly one entry matches.
    ''' </summary>
    Public Shared Function ShowDialogFromYCodeList(yCode As String, hanbang As Boolean) As String
        Dim list = YjRepository.GetDictForMessageDialog(yCode, hanbang)

        If list.Count > 1 Then
            Return myDialog.ShowList(list, "불러올 코드를 선택하세요.!!")
        Else
            Return ""
        End If
    End Function
End Class
