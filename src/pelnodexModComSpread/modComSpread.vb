' pelnodexModComSpread: helpers for FarPoint sheets (cells by column name, sort, seek, move rows, print, Excel).
Imports System.Runtime.CompilerServices
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Namespace Global.pelnodexModComSpread
    Public Module modComSpread
        Private ReadOnly SortState As New Dictionary(Of SheetView, Integer)
        Private ReadOnly FitWidth As New Dictionary(Of FpSpread, Boolean)

        ''' <summary>Index of the column whose Tag, Label or header text is name; -1 when none.</summary>
        Public Function ColIndex(sv As SheetView, name As String) As Integer
            For c = 0 To sv.ColumnCount - 1
                If TryCast(sv.Columns(c).Tag, String) = name Then Return c
            Next
            For c = 0 To sv.ColumnCount - 1
                If sv.Columns(c).Label = name Then Return c
                For r = 0 To sv.ColumnHeader.RowCount - 1
                    If sv.ColumnHeader.Cells(r, c).Text = name Then Return c
                Next
            Next
            Return -1
        End Function

        <Extension()>
        Public Function CellX(sv As SheetView, row As Integer, colName As String) As Cell
            Dim c = ColIndex(sv, colName)
            If c < 0 Then Throw New ArgumentException("No column '" & colName & "' in sheet " & sv.SheetName)
            Return sv.Cells(row, c)
        End Function

        <Extension()>
        Public Function CellX(sv As SheetView, row As Integer, col As Integer) As Cell
            Return sv.Cells(row, col)
        End Function

        <Extension()>
        Public Function CellX(sv As SheetView, row As Integer, col As Integer, row2 As Integer, col2 As Integer) As Cell
            Return sv.Cells(row, col, row2, col2)
        End Function

        ''' <summary>Draws side on the chosen edges (left, top, right, bottom) of the cell range; the others get none.</summary>
        Public Sub BorderSet(sv As SheetView, row As Integer, col As Integer, row2 As Integer, col2 As Integer, side As ComplexBorderSide,
                             bLeft As Boolean, bTop As Boolean, bRight As Boolean, bBottom As Boolean)
            sv.Cells(row, col, row2, col2).Border = New ComplexBorder(If(bLeft, side, Nothing), If(bTop, side, Nothing), If(bRight, side, Nothing), If(bBottom, side, Nothing))
        End Sub

        ''' <summary>Rows of the selections (each once, ascending); the active row when nothing is selected.</summary>
        Public Function GetSelectionRowList(sv As SheetView) As List(Of Integer)
            Dim res As New List(Of Integer)
            Dim sel = sv.GetSelections()
            If sel IsNot Nothing Then
                For Each cr In sel
                    Dim r0 = Math.Max(cr.Row, 0), n = If(cr.Row < 0, sv.RowCount, cr.RowCount)
                    For r = r0 To Math.Min(r0 + n, sv.RowCount) - 1
                        If Not res.Contains(r) Then res.Add(r)
                    Next
                Next
            End If
            If res.Count = 0 AndAlso sv.ActiveRowIndex >= 0 AndAlso sv.ActiveRowIndex < sv.RowCount Then res.Add(sv.ActiveRowIndex)
            res.Sort()
            Return res
        End Function

        Private Function RowData(sv As SheetView, r As Integer) As Object()
            Dim d(sv.ColumnCount * 2 - 1) As Object
            For c = 0 To sv.ColumnCount - 1
                d(c * 2) = sv.Cells(r, c).Value
                d(c * 2 + 1) = sv.Cells(r, c).Tag
            Next
            Return d
        End Function

        Private Sub PutRow(sv As SheetView, r As Integer, d As Object())
            For c = 0 To sv.ColumnCount - 1
                sv.Cells(r, c).Value = d(c * 2)
                sv.Cells(r, c).Tag = d(c * 2 + 1)
            Next
        End Sub

        ''' <summary>Swaps the active row with the one above (up) or below and follows it.</summary>
        Public Sub SpreadRow_UPandDown(sv As SheetView, up As Boolean)
            Dim r = sv.ActiveRowIndex, t = If(up, r - 1, r + 1)
            If r < 0 OrElse t < 0 OrElse t >= sv.RowCount Then Return
            Dim a = RowData(sv, r)
            PutRow(sv, r, RowData(sv, t))
            PutRow(sv, t, a)
            sv.SetActiveCell(t, Math.Max(sv.ActiveColumnIndex, 0))
        End Sub

        ''' <summary>Moves the dragged block of rows to the drop row.</summary>
        Public Sub SpreadDragDrop(sv As SheetView, e As DragDropBlockEventArgs)
            If e.Row < 0 OrElse e.ToRow < 0 OrElse e.Row = e.ToRow Then Return
            Dim rows = Enumerable.Range(0, sv.RowCount).Select(Function(r) RowData(sv, r)).ToList()
            Dim n = Math.Min(e.RowCount, rows.Count - e.Row)
            Dim block = rows.GetRange(e.Row, n)
            rows.RemoveRange(e.Row, n)
            Dim t = Math.Min(e.ToRow, rows.Count)
            rows.InsertRange(t, block)
            For r = 0 To rows.Count - 1
                PutRow(sv, r, rows(r))
            Next
            sv.SetActiveCell(t, Math.Max(e.ToColumn, 0))
        End Sub

        ''' <summary>A left click on a column header sorts the rows by that column, ascending then descending on the next click.</summary>
        Public Sub SpreadSort(sender As Object, e As CellClickEventArgs)
            If Not e.ColumnHeader OrElse e.Button <> MouseButtons.Left OrElse e.Column < 0 Then Return
            Dim sv As SheetView = CType(sender, FpSpread).ActiveSheet
            Dim col = e.Column
            Dim asc = Not (SortState.ContainsKey(sv) AndAlso SortState(sv) = col + 1)
            SortState(sv) = If(asc, col + 1, -(col + 1))
            Dim last = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If last < 1 Then Return
            Dim rows = Enumerable.Range(0, last + 1).Select(Function(r) RowData(sv, r)).ToList()
            Dim cmp As Comparison(Of Object()) =
                Function(x, y)
                    Dim a = x(col * 2) & "", b = y(col * 2) & ""
                    Dim res = If(IsNumeric(a) AndAlso IsNumeric(b), CDbl(a).CompareTo(CDbl(b)), String.CompareOrdinal(a, b))
                    Return If(asc, res, -res)
                End Function
            Dim sorted = rows.Select(Function(d, i) New With {d, i}).ToList()
            sorted.Sort(Function(x, y) If(cmp(x.d, y.d) <> 0, cmp(x.d, y.d), x.i.CompareTo(y.i)))
            For r = 0 To sorted.Count - 1
                PutRow(sv, r, sorted(r).d)
            Next
        End Sub

        Public Sub SprSort(sender As Object, e As CellClickEventArgs)
            SpreadSort(sender, e)
        End Sub

        ''' <summary>Finds text in column col (from the row after the active one when fromNext, whole text when exact,
        ''' else a part, ignoring case), makes it the active cell and returns its row; -1 when not found.</summary>
        Public Function SpreadSeek(spr As FpSpread, col As Integer, text As String, Optional fromNext As Boolean = False, Optional exact As Boolean = False) As Integer
            Dim sv = spr.ActiveSheet
            If text = "" OrElse sv.RowCount = 0 Then Return -1
            Dim start = If(fromNext, sv.ActiveRowIndex + 1, 0)
            For i = 0 To sv.RowCount - 1
                Dim r = (Math.Max(start, 0) + i) Mod sv.RowCount
                Dim t = sv.Cells(r, col).Text & ""
                If If(exact, String.Equals(t.Trim(), text, StringComparison.OrdinalIgnoreCase), t.IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0) Then
                    sv.SetActiveCell(r, col)
                    spr.Focus()
                    Return r
                End If
            Next
            Return -1
        End Function

        ''' <summary>Asks for a text and seeks it in column col of the sheet; caption is the header text or the header row to take it from.</summary>
        Public Sub SprSearchShow(spr As FpSpread, sheetIndex As Integer, col As Integer, caption As Object)
            spr.ActiveSheetIndex = sheetIndex
            Dim sv = spr.ActiveSheet
            Dim title As String = If(TypeOf caption Is String, CStr(caption), sv.ColumnHeader.Cells(Math.Min(CInt(caption), sv.ColumnHeader.RowCount - 1), col).Text)
            Dim s = Trim(InputBox(title & " 검색", "검색"))
            If s = "" Then Return
            If SpreadSeek(spr, col, s, True, False) < 0 Then MessageBox.Show("'" & s & "' 을(를) 찾지 못했습니다.", "검색")
        End Sub

        ''' <summary>Places ctrl over the header of column col (x, y offsets in pixels) with the column's width.</summary>
        Public Sub SprHeader_Ctrl(spr As FpSpread, col As Integer, ctrl As Control, xOffset As Integer, yOffset As Integer)
            Dim sv = spr.ActiveSheet
            Dim x As Single = If(sv.RowHeader.Visible, sv.RowHeader.Columns.Sum(Function(c) If(c.Visible, c.Width, 0)), 0)
            For c = 0 To col - 1
                If sv.Columns(c).Visible Then x += sv.Columns(c).Width
            Next
            Dim p As New Point(CInt(x) + xOffset, Math.Max(yOffset, 0))
            ' Through the parents' positions, not the screen: a sheet on a hidden tab must get no window here.
            If ctrl.Parent Is Nothing Then p = spr.PointToScreen(p) Else p += CType(TopLeft(spr), Size) - CType(TopLeft(ctrl.Parent), Size)
            ctrl.Location = p
            ctrl.Width = CInt(sv.Columns(col).Width)
            ctrl.BringToFront()
        End Sub

        Private Function TopLeft(c As Control) As Point
            Dim p As Point
            Do Until c.Parent Is Nothing
                p.Offset(c.Location)
                c = c.Parent
            Loop
            Return p
        End Function

        ''' <summary>Readies the sheet's headers for a printout: column headers shown, row numbers hidden.</summary>
        Public Sub SetSprHearder(spr As FpSpread)
            spr.ActiveSheet.ColumnHeader.Visible = True
            spr.ActiveSheet.RowHeader.Visible = False
        End Sub

        ''' <summary>Every sheet of the form shows the normal arrow cursor.</summary>
        Public Sub SpreadSetCursor(parent As Control)
            For Each c As Control In parent.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Default
                SpreadSetCursor(c)
            Next
        End Sub

        ''' <summary>A value picked in a combo cell is committed as the list closes.</summary>
        Public Sub SprComboEditErrFix(spr As FpSpread)
            AddHandler spr.ComboCloseUp, Sub() spr.StopCellEditing()
        End Sub

        ''' <summary>Whether the printout of spr is shrunk to the page width.</summary>
        Public Property PrtWidth(spr As FpSpread) As Boolean
            Get
                Return FitWidth.ContainsKey(spr) AndAlso FitWidth(spr)
            End Get
            Set(value As Boolean)
                FitWidth(spr) = value
            End Set
        End Property

        ''' <summary>Prints the active sheet with title, top-left text, sub title and date over it and page numbers (pageNo) under it.
        ''' setting = "left,right,top,bottom margins (1/100 inch),zoom,P|L"; shrunk to the page width when PrtWidth is set.</summary>
        Public Sub PrtSet(spr As FpSpread, title As String, subTitle As String, topLeft As String, setting As String, prtDate As String,
                          Optional showDialog As Boolean = False, Optional preview As Boolean = False, Optional pageNo As Boolean = True)
            Dim sv = spr.ActiveSheet
            Dim p = (setting & ",,,,,").Split(","c)
            Dim land = UCase(Trim(p(5))) = "L"
            Dim m As New PrintMargin(CInt(Val(p(2))), CInt(Val(p(3))), CInt(Val(p(0))), CInt(Val(p(1))), 0, 0)
            Dim z = If(Val(p(4)) > 0, CSng(Val(p(4))), 1.0F)
            Dim total = Enumerable.Range(0, sv.ColumnCount).Where(Function(c) sv.Columns(c).Visible).Sum(Function(c) sv.Columns(c).Width)
            Dim pw = If(land, 1169, 827) - m.Left - m.Right
            If PrtWidth(spr) AndAlso total * z > pw AndAlso total > 0 Then z = CSng(pw / total)
            sv.PrintInfo = New PrintInfo With {
                .JobName = title, .Header = title & "/n" & Trim(topLeft & " " & subTitle & "   " & prtDate),
                .Footer = If(pageNo, "- /p -", ""), .Orientation = If(land, PrintOrientation.Landscape, PrintOrientation.Portrait),
                .Margin = m, .ZoomFactor = z, .Preview = preview, .ShowPrintDialog = showDialog, .ColumnHeader = PrintHeader.Show}
            spr.PrintSheet(sv)
        End Sub

        ''' <summary>Writes the sheets to an .xlsx file named after title (asking where when askPath, else in My Documents);
        ''' returns its path ("" when cancelled).</summary>
        Public Function SaveExcel(title As String, spr As FpSpread, Optional askPath As Boolean = True) As String
            Dim file = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), title & ".xlsx")
            If askPath Then
                Using dlg As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = title & ".xlsx"}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return ""
                    file = dlg.FileName
                End Using
            End If
            spr.SaveExcel(file, FarPoint.Excel.ExcelSaveFlags.SaveCustomColumnHeaders)
            Return file
        End Function
    End Module
End Namespace
