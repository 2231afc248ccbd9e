' Maker's common library: sheet search, diagnosis duplicates, the multi-column combo cell and record readers.
Imports FarPoint.Win.Spread
Imports GrapeCity.Win.Spread.InputMan.CellType

Namespace Global.pelnodexModCommon
    Partial Public Module modCommon
        ''' <summary>The text box selects its whole text when entered.</summary>
        Public Sub TxtSelectALL(c As Control)
            AddHandler c.Enter, Sub(s, e) CType(s, Control).BeginInvoke(New Action(Sub() TryCast(s, TextBoxBase)?.SelectAll()))
        End Sub

        ''' <summary>Asks for a text and moves to the next cell after the clicked one that contains it.</summary>
        Public Sub ShowSheetSearch(sheet As SheetView, e As CellClickEventArgs)
            Dim t = Trim(InputBox("찾을 내용을 입력하세요.", "찾기"))
            If t = "" OrElse sheet.RowCount = 0 OrElse sheet.ColumnCount = 0 Then Return
            Dim n = sheet.RowCount * sheet.ColumnCount
            Dim start = Math.Max(0, e.Row) * sheet.ColumnCount + Math.Max(0, e.Column)
            For i = 1 To n
                Dim k = (start + i) Mod n
                Dim r = k \ sheet.ColumnCount, c = k Mod sheet.ColumnCount
                If (sheet.Cells(r, c).Text & "").IndexOf(t, StringComparison.OrdinalIgnoreCase) >= 0 Then
                    sheet.SetActiveCell(r, c)
                    Return
                End If
            Next
            Msg($"'{t}' 을(를) 찾을 수 없습니다.", MessageBoxButtons.OK, 1, "")
        End Sub

    End Module

    Public Class clsSk
        ''' <summary>True (and told) when the new diagnosis code is an entered one at another level of detail (J06 and J06.9);
        ''' mode is the caller's check ("4" each other row, "2" the main diagnosis in row 0), an exact repeat is the caller's.</summary>
        Public Shared Function skDuplicateSeek(code As String, newCode As String, mode As String) As Boolean
            Dim a = UCase(Replace(Trim(code & ""), ".", "")), b = UCase(Replace(Trim(newCode & ""), ".", ""))
            If a = "" OrElse b = "" OrElse a = b OrElse Not (a.StartsWith(b, StringComparison.Ordinal) OrElse b.StartsWith(a, StringComparison.Ordinal)) Then Return False
            Msg($"중복된 상병입니다. ({code} / {newCode})", MessageBoxButtons.OK, 1, "")
            Return True
        End Function
    End Class

    Public Class clsSpread
        ''' <summary>Builds a multi-column combo cell: list size, the sub item shown as text and the one taken as value.</summary>
        Public Class GcComboCellController
            Public ReadOnly Property gcComboCellType As New GcComboBoxCellType

            Public Sub New(width As Integer, height As Integer, textIndex As Integer, valueIndex As Integer)
                gcComboCellType.DropDownWidth = width
                gcComboCellType.DropDownHeight = height
                gcComboCellType.TextSubItemIndex = textIndex
                gcComboCellType.ValueSubItemIndex = valueIndex
            End Sub

            Public Sub ColumnAdd(header As String, width As Integer)
                gcComboCellType.ListColumns.Add(New ListColumnInfo(header, width))
            End Sub

            Public Sub ItemsAdd(values As Object(), Optional image As Object = Nothing, Optional tag As Object = Nothing)
                gcComboCellType.Items.Add(New ListItemInfo(values))
            End Sub

            Public Shared Function GetGcComboBoxEditingControl(e As EditorNotifyEventArgs) As GcComboBoxEditingControl
                Return TryCast(e.EditingControl, GcComboBoxEditingControl)
            End Function
        End Class
    End Class
End Namespace
