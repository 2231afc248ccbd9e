' Maker's common library: sheet search, diagnosis duplicates, the multi-column combo cell and record readers.
Imports System.Reflection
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

        ''' <summary>Fills a record of modStructure from a row: each field takes the column named prefix_field.</summary>
        Private Function RecordRead(Of T As Structure)(row As DataRow) As T
            Dim o As Object = New T
            RecordClearBoxed(o)
            For Each col As DataColumn In row.Table.Columns
                Dim n = col.ColumnName
                Dim f = If(n.Contains("_"), n.Substring(n.IndexOf("_"c) + 1), n).ToLower()
                f = If(f = "kormyung", "myung", If(f = "engmyung", "cmyung", f))
                Dim fi = GetType(T).GetField(f, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                If fi Is Nothing OrElse IsDBNull(row(col)) Then Continue For
                fi.SetValue(o, ConvertTo(row(col), fi.FieldType))
            Next
            Return CType(o, T)
        End Function

        Private Sub RecordClearBoxed(o As Object)
            For Each fi In o.GetType().GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
                If fi.FieldType Is GetType(String) Then fi.SetValue(o, "")
            Next
        End Sub

        Private Sub RecordClear(Of T As Structure)(ByRef r As T)
            Dim o As Object = New T
            RecordClearBoxed(o)
            r = CType(o, T)
        End Sub

        Friend Function ysRead(row As DataRow) As briroLix.modStructure.YsRecord
            Return RecordRead(Of briroLix.modStructure.YsRecord)(row)
        End Function
        Friend Sub ysRecordClear(ByRef r As briroLix.modStructure.YsRecord)
            RecordClear(r)
        End Sub
        Friend Function JkRead(row As DataRow) As briroLix.modStructure.JkRecord
            Return RecordRead(Of briroLix.modStructure.JkRecord)(row)
        End Function
        Friend Sub jkRecordClear(ByRef r As briroLix.modStructure.JkRecord)
            RecordClear(r)
        End Sub
        Friend Function YakgaRead(row As DataRow) As briroLix.modStructure.YakgaRecord
            Return RecordRead(Of briroLix.modStructure.YakgaRecord)(row)
        End Function
        Friend Sub yakgaRecordClear(ByRef r As briroLix.modStructure.YakgaRecord)
            RecordClear(r)
        End Sub
        Friend Function JaeryoRead(row As DataRow) As briroLix.modStructure.JaeryoRecord
            Return RecordRead(Of briroLix.modStructure.JaeryoRecord)(row)
        End Function
        Friend Sub JaeryoRecordClear(ByRef r As briroLix.modStructure.JaeryoRecord)
            RecordClear(r)
        End Sub
    End Module

    Public Class clsSk
        ''' <summary>True (and told) when the new diagnosis code has the same first len characters as an entered one.</summary>
        Public Shared Function skDuplicateSeek(code As String, newCode As String, len As String) As Boolean
            Dim n = CInt(Val(len))
            Dim a = UCase(Replace(Trim(code & ""), ".", "")), b = UCase(Replace(Trim(newCode & ""), ".", ""))
            If n <= 0 OrElse a.Length < n OrElse b.Length < n OrElse a.Substring(0, n) <> b.Substring(0, n) Then Return False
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
                gcComboCellType.Items.Add(New ListItem(values))
            End Sub

            Public Shared Function GetGcComboBoxEditingControl(e As EditorNotifyEventArgs) As GcComboBoxEditingControl
                Return TryCast(e.EditingControl, GcComboBoxEditingControl)
            End Function
        End Class
    End Class
End Namespace
