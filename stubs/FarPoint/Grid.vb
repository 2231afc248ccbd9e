' Stand-in for FarPoint Spread: the DataGridView that shows the active sheet and turns user input into the spread's events.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Friend Class Grid
        Inherits DataGridView
        Private ReadOnly Sp As FpSpread
        Private pending, syncing, changed As Boolean
        Private lastTop, lastLeft As Integer
        Friend Editor As Control
        Private edCell As Cell, edText As String
        Private dragFrom As Integer = -1

        Friend Sub New(sp As FpSpread)
            Me.Sp = sp
            Dock = DockStyle.Fill
            VirtualMode = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = False
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            BackgroundColor = SystemColors.AppWorkspace
        End Sub

        Private ReadOnly Property Sh As SheetView
            Get
                Return Sp.ActiveSheet
            End Get
        End Property

        Private Function TypeAt(r As Integer, c As Integer) As BaseCellType
            Return Sh.TypeAt(r, c)
        End Function
        Private Function Editable(r As Integer, c As Integer) As Boolean
            Dim m = Sh.OperationMode
            If m = OperationMode.ReadOnly OrElse m = OperationMode.SingleSelect OrElse m = OperationMode.MultiSelect OrElse m = OperationMode.ExtendedSelect Then Return False
            Return Not (Sh.Protect AndAlso Sh.Cells(r, c).Locked) AndAlso Not (TypeOf TypeAt(r, c) Is TextCellType AndAlso DirectCast(TypeAt(r, c), TextCellType).ReadOnly)
        End Function

        ' Structural changes (counts, sizes, visibility, headers) are applied once the message loop runs, or when needed.
        Friend Sub Dirty()
            If pending Then Return
            pending = True
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf SyncIfPending))
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            pending = True
            SyncIfPending()
        End Sub
        Friend Sub SyncIfPending()
            If Not pending Then Return
            pending = False
            syncing = True
            Try
                Sync()
            Finally
                syncing = False
            End Try
            Invalidate()
        End Sub

        Private Sub Sync()
            Dim s = Me.Sh
            If BindingContext Is Nothing Then Return ' (created here: Mono moves the current cell when it first is)
            If s Is Nothing Then
                ColumnCount = 0
                Return
            End If
            If IsCurrentCellInEditMode Then EndEdit()
            If ColumnCount <> s.ColumnCount Then
                RowCount = 0
                ColumnCount = s.ColumnCount
            End If
            Dim h = s.ColumnHeader
            For c = 0 To ColumnCount - 1
                Dim col = s.ColsL(c), gc = Columns(c)
                gc.SortMode = DataGridViewColumnSortMode.NotSortable
                gc.MinimumWidth = 2
                gc.Visible = col.Visible AndAlso col.Width > 0
                gc.Width = Math.Max(2, CInt(col.Width))
                Dim t = String.Join(vbLf, Enumerable.Range(0, h.RowCount).Select(Function(r) h.Cells(r, c).Text).Where(Function(x) x <> ""))
                gc.HeaderText = If(t = "" AndAlso h.RowCount > 0, If(s.ReferenceStyle = ReferenceStyle.A1, ColName(c), CStr(c + 1)), t)
            Next
            ColumnHeadersVisible = h.Visible AndAlso h.RowCount > 0
            If ColumnHeadersVisible Then ColumnHeadersHeight = Math.Max(4, CInt(Enumerable.Range(0, h.RowCount).Sum(Function(r) h.Rows(r).Height)))
            RowHeadersVisible = s.RowHeader.Visible AndAlso s.RowHeader.ColumnCount > 0
            If RowHeadersVisible Then RowHeadersWidth = Math.Max(4, CInt(s.RowHeader.ColsL.Sum(Function(x) If(x.Visible, x.Width, 0))))
            ' Rows are at least as tall as the font needs (Mono draws no text that does not fit).
            RowTemplate.Height = Math.Max(TextRenderer.MeasureText("Ag가", Sp.Font).Height + 4, CInt(s.Rows.Default.Height))
            Dim n = Math.Min(s.RowCount, s.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1001) ' (big preset sheets show their filled part and 1000 rows)
            If ColumnCount > 0 AndAlso RowCount <> n Then
                CurrentCell = Nothing
                RowCount = n
            End If
            For r = 0 To RowCount - 1
                Dim row = s.RowsL(r)
                Dim vis = row.Visible AndAlso row.Height > 0
                If ((Rows.GetRowState(r) And DataGridViewElementStates.Visible) <> 0) <> vis Then
                    If CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = r Then CurrentCell = Nothing
                    Rows(r).Visible = vis
                End If
                If row.HeightSet AndAlso vis AndAlso Rows(r).Height <> Math.Max(3, CInt(row.Height)) Then Rows(r).Height = Math.Max(3, CInt(row.Height))
            Next
            Dim full = s.SelectionUnit = SelectionUnit.Row OrElse s.OperationMode >= OperationMode.RowMode
            SelectionMode = If(full, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            MultiSelect = s.SelectionPolicy <> SelectionPolicy.Single AndAlso s.OperationMode <> OperationMode.SingleSelect
            If Sp.Font IsNot Nothing Then DefaultCellStyle.Font = Sp.Font
            PutActive()
            PutSelection()
        End Sub

        Private Shared Function ColName(c As Integer) As String
            Return If(c >= 26, ColName(c \ 26 - 1), "") & ChrW(65 + c Mod 26)
        End Function

        Private Sub PutActive()
            Dim s = Me.Sh
            ' A sheet with no active cell shows none (the view picks (0, 0) itself when rows are added).
            If s IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso (s.ActiveRowIndex < 0 OrElse s.ActiveColumnIndex < 0) Then CurrentCell = Nothing
            If s Is Nothing OrElse s.ActiveRowIndex < 0 OrElse s.ActiveColumnIndex < 0 OrElse s.ActiveRowIndex >= RowCount OrElse s.ActiveColumnIndex >= ColumnCount Then Return
            Try
                If CurrentCell Is Nothing OrElse CurrentCell.RowIndex <> s.ActiveRowIndex OrElse CurrentCell.ColumnIndex <> s.ActiveColumnIndex Then
                    CurrentCell = Me(s.ActiveColumnIndex, s.ActiveRowIndex)
                End If
            Catch ex As Exception
            End Try
        End Sub
        Private Sub PutSelection()
            ClearSelection()
            For Each x In Sh.Sel
                For r = Math.Max(0, x.Row) To If(x.Row < 0, RowCount, Math.Min(RowCount, x.Row + x.RowCount)) - 1
                    If SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
                        Rows(r).Selected = True
                        Continue For
                    End If
                    For c = Math.Max(0, x.Column) To If(x.Column < 0, ColumnCount, Math.Min(ColumnCount, x.Column + x.ColumnCount)) - 1
                        Me(c, r).Selected = True
                    Next
                Next
            Next
        End Sub
        Friend Sub ShowActive()
            If pending Then
                SyncIfPending()
                Return
            End If
            syncing = True
            Try
                PutActive()
            Finally
                syncing = False
            End Try
        End Sub
        Friend Sub ShowSelection()
            If pending Then
                SyncIfPending()
                Return
            End If
            syncing = True
            Try
                PutSelection()
            Finally
                syncing = False
            End Try
        End Sub

        ' ---- showing cells
        Protected Overrides Sub OnCellValueNeeded(e As DataGridViewCellValueEventArgs)
            If Sh IsNot Nothing Then e.Value = Sh.Cells(e.RowIndex, e.ColumnIndex).Text
        End Sub
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If Sh Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell = Sh.Cells(e.RowIndex, e.ColumnIndex), st = e.CellStyle
            If Not cell.BackColor.IsEmpty Then st.BackColor = cell.BackColor
            If Not cell.ForeColor.IsEmpty Then st.ForeColor = cell.ForeColor
            If cell.Font IsNot Nothing Then st.Font = cell.Font
            Dim h = cell.HorizontalAlignment
            If h = CellHorizontalAlignment.General Then h = If(TypeOf TypeAt(e.RowIndex, e.ColumnIndex) Is NumberCellType, CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
            Dim v = cell.VerticalAlignment
            st.Alignment = CType(CInt(2 ^ ((h - 1) + If(v = CellVerticalAlignment.Top, 0, If(v = CellVerticalAlignment.Bottom, 8, 4)))), DataGridViewContentAlignment)
            ' Text is clipped to its own cell even when FpSpread.AllowCellOverflow is set, while
            ' the real control lets it run on into empty neighbouring cells.
            st.WrapMode = If(TypeOf TypeAt(e.RowIndex, e.ColumnIndex) Is TextCellType AndAlso DirectCast(TypeAt(e.RowIndex, e.ColumnIndex), TextCellType).WordWrap, DataGridViewTriState.True, DataGridViewTriState.False)
        End Sub
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If Sh Is Nothing OrElse e.RowIndex < 0 Then Return
            If e.ColumnIndex < 0 Then
                Dim t = If(Sh.RowHeader.ColumnCount > 0, Sh.RowHeader.Cells(e.RowIndex, 0).Text, "")
                If t = "" AndAlso e.RowIndex < Sh.RowCount Then t = Sh.RowsL(e.RowIndex).Label
                If String.IsNullOrEmpty(t) Then t = CStr(e.RowIndex + 1)
                e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground)
                TextRenderer.DrawText(e.Graphics, t, e.CellStyle.Font, e.CellBounds, e.CellStyle.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                e.Handled = True
                Return
            End If
            ' A cell under a span (AddSpanCell) shows its part of the span's first cell.
            Dim r = e.RowIndex, c = e.ColumnIndex, a = SpanStart(r, c), n = Sh.Cells(r, a).ColumnSpan
            Dim ct = TypeAt(r, a), cell = Sh.Cells(r, a)
            ' Only a ComplexBorder is drawn. A cell with any other border kind paints as if it had
            ' none, while the real control draws those border kinds too.
            Dim bd = TryCast(Sh.Cells(r, c).Border, FarPoint.Win.ComplexBorder)
            Dim special = TypeOf ct Is CheckBoxCellType OrElse TypeOf ct Is ButtonCellType
            If n = 1 AndAlso bd Is Nothing AndAlso Not special Then Return
            Dim g = e.Graphics, b = e.CellBounds
            g.SetClip(e.CellBounds)
            If n > 1 Then
                For k = a To Math.Min(a + n, ColumnCount) - 1
                    If Not Columns(k).Visible Then Continue For
                    If k < c Then b.X -= Columns(k).Width
                    If k <> c Then b.Width += Columns(k).Width
                Next
                Using br As New SolidBrush(If(cell.BackColor.IsEmpty, DefaultCellStyle.BackColor, cell.BackColor)), pen As New Pen(GridColor)
                    g.FillRectangle(br, b)
                    g.DrawLine(pen, b.Left, b.Bottom - 1, b.Right - 1, b.Bottom - 1)
                    g.DrawLine(pen, b.Right - 1, b.Top, b.Right - 1, b.Bottom - 1)
                End Using
                Dim h = cell.HorizontalAlignment
                If Not special Then TextRenderer.DrawText(g, cell.Text, If(cell.Font, Font), Rectangle.Inflate(b, -2, 0), If(cell.ForeColor.IsEmpty, ForeColor, cell.ForeColor),
                    TextFormatFlags.VerticalCenter Or If(h = CellHorizontalAlignment.Center, TextFormatFlags.HorizontalCenter, If(h = CellHorizontalAlignment.Right, TextFormatFlags.Right, TextFormatFlags.Left)))
            Else
                e.Paint(e.ClipBounds, If(special, DataGridViewPaintParts.Background Or DataGridViewPaintParts.Border Or DataGridViewPaintParts.SelectionBackground, DataGridViewPaintParts.All))
            End If
            ' A button is drawn in every button cell whatever FpSpread.ButtonDrawMode says, while
            ' the real control can limit buttons to the current cell or row.
            If TypeOf ct Is ButtonCellType Then
                Dim rb = Rectangle.Inflate(b, -1, -1)
                ControlPaint.DrawButton(g, rb, ButtonState.Normal)
                TextRenderer.DrawText(g, DirectCast(ct, ButtonCellType).Text, e.CellStyle.Font, rb, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            ElseIf special Then
                Dim chk = CheckBoxCellType.Checked(cell.Value)
                Dim cap = DirectCast(ct, CheckBoxCellType).Caption
                Dim x = If(String.IsNullOrEmpty(cap), b.X + (b.Width - 13) \ 2, b.X + 3)
                Dim pic = DirectCast(ct, CheckBoxCellType).Picture(If(chk, FarPoint.Win.CheckBoxPictureIndex.True, FarPoint.Win.CheckBoxPictureIndex.False))
                If pic IsNot Nothing Then
                    g.DrawImage(pic, x, b.Y + (b.Height - pic.Height) \ 2)
                Else
                    ControlPaint.DrawCheckBox(g, x, b.Y + (b.Height - 13) \ 2, 13, 13, If(chk, ButtonState.Checked, ButtonState.Normal))
                End If
                If Not String.IsNullOrEmpty(cap) Then TextRenderer.DrawText(g, cap, e.CellStyle.Font, New Rectangle(x + 16, b.Y, b.Width - 19, b.Height), e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter)
            End If
            If bd IsNot Nothing Then
                Dim rc = e.CellBounds
                rc.Width -= 1
                rc.Height -= 1
                Dim side = Sub(sd As FarPoint.Win.ComplexBorderSide, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
                               If sd Is Nothing OrElse sd.Width <= 0 Then Return
                               Using pen As New Pen(sd.Color, sd.Width)
                                   g.DrawLine(pen, x1, y1, x2, y2)
                               End Using
                           End Sub
                side(bd.Left, rc.Left, rc.Top, rc.Left, rc.Bottom)
                side(bd.Top, rc.Left, rc.Top, rc.Right, rc.Top)
                side(bd.Right, rc.Right, rc.Top, rc.Right, rc.Bottom)
                side(bd.Bottom, rc.Left, rc.Bottom, rc.Right, rc.Bottom)
            End If
            g.ResetClip()
            e.Handled = True
        End Sub

        ' ---- editing
        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            Dim r = e.RowIndex, c = e.ColumnIndex, ct = TypeAt(r, c)
            If Not Editable(r, c) OrElse TypeOf ct Is CheckBoxCellType OrElse TypeOf ct Is ButtonCellType Then
                e.Cancel = True
                Return
            End If
            Dim ed = ct.GetEditorControl()
            If ed IsNot Nothing Then
                e.Cancel = True
                BeginInvoke(New MethodInvoker(Sub() EditWith(r, c, ed)))
                Return
            End If
            MyBase.OnCellBeginEdit(e)
            changed = False
            Sp.Raise("EditModeOn", EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            Dim tb = TryCast(e.Control, TextBox)
            If tb Is Nothing Then Return
            Dim tt = TryCast(TypeAt(CurrentCell.RowIndex, CurrentCell.ColumnIndex), TextCellType)
            tb.MaxLength = If(tt Is Nothing, 32767, tt.MaxLength)
            tb.CharacterCasing = If(tt Is Nothing, CharacterCasing.Normal, tt.CharacterCasing)
            Dim ime = Sh.Cells(CurrentCell.RowIndex, CurrentCell.ColumnIndex).ImeMode
            If ime <> ImeMode.NoControl Then tb.ImeMode = ime
            RemoveHandler tb.TextChanged, AddressOf EditorTextChanged
            AddHandler tb.TextChanged, AddressOf EditorTextChanged
            RemoveHandler tb.KeyPress, AddressOf EditorKeyPress
            AddHandler tb.KeyPress, AddressOf EditorKeyPress
            RemoveHandler tb.KeyDown, AddressOf EditorKeyDown
            AddHandler tb.KeyDown, AddressOf EditorKeyDown
        End Sub
        ' Keys the text box has no use for (Insert, Ctrl+Delete) reach the spread's KeyDown while a cell is edited.
        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Insert OrElse (e.KeyCode = Keys.Delete AndAlso e.Control) Then Sp.Raise("KeyDown", e)
        End Sub
        Private Sub EditorTextChanged(sender As Object, e As EventArgs)
            If IsCurrentCellInEditMode Then Sp.Raise("EditChange", New EditorNotifyEventArgs(CurrentCell.RowIndex, CurrentCell.ColumnIndex, sender))
        End Sub
        Private Sub EditorKeyPress(sender As Object, e As KeyPressEventArgs)
            Dim tt = If(CurrentCell Is Nothing, Nothing, TryCast(TypeAt(CurrentCell.RowIndex, CurrentCell.ColumnIndex), TextCellType))
            If tt Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return
            Select Case tt.CharacterSet
                Case CharacterSet.Ascii : e.Handled = AscW(e.KeyChar) > 127
                Case CharacterSet.Alpha : e.Handled = Not Char.IsLetter(e.KeyChar) OrElse AscW(e.KeyChar) > 127
                Case CharacterSet.AlphaNumeric : e.Handled = Not Char.IsLetterOrDigit(e.KeyChar) OrElse AscW(e.KeyChar) > 127
                Case CharacterSet.Numeric : e.Handled = Not Char.IsDigit(e.KeyChar)
            End Select
        End Sub
        Protected Overrides Sub OnCellValuePushed(e As DataGridViewCellValueEventArgs)
            Dim cell = Sh.Cells(e.RowIndex, e.ColumnIndex), old = cell.Text
            cell.Text = Convert.ToString(e.Value)
            If cell.Text <> old Then changed = True
        End Sub
        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            Sp.Raise("EditModeOff", EventArgs.Empty)
            If changed Then
                changed = False
                Sp.Raise("Change", New ChangeEventArgs(e.RowIndex, e.ColumnIndex))
            End If
        End Sub
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        ' A cell type with its own editor (combo lists) is edited by that control laid over the cell;
        ' closing a combo's list raises ComboCloseUp.
        Private Sub EditWith(r As Integer, c As Integer, ed As Control)
            EndEditor()
            If r >= RowCount OrElse c >= ColumnCount Then Return
            Editor = ed
            Dim cell = Sh.Cells(r, c), old = cell.Text
            Dim cb = TryCast(ed, ComboBox), list = cb IsNot Nothing AndAlso cb.DropDownStyle = ComboBoxStyle.DropDownList
            ed.Bounds = GetCellDisplayRectangle(c, r, False)
            ed.Font = Font
            Controls.Add(ed)
            If list Then cb.SelectedIndex = cb.FindStringExact(old) Else ed.Text = old
            edCell = cell
            edText = old
            Dim commit = Sub()
                             If ed.Text <> cell.Text AndAlso Not (list AndAlso cb.SelectedIndex < 0) Then
                                 edText = Nothing
                                 cell.Text = ed.Text
                             End If
                             edText = cell.Text
                         End Sub
            If cb IsNot Nothing Then
                AddHandler cb.DropDown, Sub() Sp.Raise("ComboDropDown", New EditorNotifyEventArgs(r, c, cb))
                AddHandler cb.SelectionChangeCommitted, Sub() commit()
                AddHandler cb.DropDownClosed, Sub()
                                                  commit()
                                                  Sp.Raise("ComboCloseUp", New EditorNotifyEventArgs(r, c, cb))
                                                  If list AndAlso Editor Is cb Then BeginInvoke(New MethodInvoker(AddressOf EndEditor))
                                              End Sub
            End If
            AddHandler ed.TextChanged, Sub() Sp.Raise("EditChange", New EditorNotifyEventArgs(r, c, ed))
            AddHandler ed.KeyDown, Sub(o, k)
                                       If k.KeyCode = Keys.Escape Then ed.Text = old
                                       If k.KeyCode = Keys.Enter OrElse k.KeyCode = Keys.Escape Then
                                           EndEditor()
                                           k.Handled = True
                                       End If
                                   End Sub
            AddHandler ed.Leave, Sub() If Editor Is ed Then BeginInvoke(New MethodInvoker(AddressOf EndEditor))
            ed.Tag = New Action(Sub()
                                    commit()
                                    Sp.Raise("EditModeOff", EventArgs.Empty)
                                    If cell.Text <> old Then Sp.Raise("Change", New ChangeEventArgs(r, c))
                                End Sub)
            Sp.Raise("EditModeOn", EventArgs.Empty)
            ed.Focus()
            If cb IsNot Nothing Then cb.DroppedDown = True
        End Sub
        Friend Sub EndEditor()
            Dim ed = Editor
            If ed Is Nothing Then Return
            Editor = Nothing
            Dim done As Action = ed.Tag
            Controls.Remove(ed)
            Focus()
            done()
            ed.Dispose()
        End Sub
        ' Code that changes the cell under the editor (or moves rows under it) closes the editor; the cell keeps the code's value.
        Friend Sub CellsChanged()
            Dim ed = Editor
            If ed Is Nothing OrElse edText Is Nothing OrElse edCell.Text = edText Then Return
            Editor = Nothing
            Controls.Remove(ed)
            BeginInvoke(New MethodInvoker(AddressOf ed.Dispose))
        End Sub

        ' ---- mouse
        Protected Overrides Sub OnCellMouseDown(e As DataGridViewCellMouseEventArgs)
            If Sh Is Nothing Then Return
            EndEditor()
            ' Only a press on a row header can start a drag here, so only whole rows move; the
            ' real control with AllowDragDrop also drags blocks of cells.
            dragFrom = If(Sp.AllowDragDrop AndAlso e.ColumnIndex < 0 AndAlso e.RowIndex >= 0, e.RowIndex, -1)
            Dim a As New CellClickEventArgs(e.RowIndex, e.ColumnIndex, e.X, e.Y, e.Button, e.RowIndex < 0, e.ColumnIndex < 0)
            Sp.Raise("CellClick", a)
            If Not a.Cancel Then MyBase.OnCellMouseDown(e)
        End Sub
        ' Rows dragged by their header to another row raise DragDropBlock and, unless cancelled, move there.
        Protected Overrides Sub OnCellMouseUp(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseUp(e)
            Dim f = dragFrom
            dragFrom = -1
            If f < 0 OrElse e.RowIndex < 0 OrElse e.RowIndex = f OrElse Sh Is Nothing Then Return
            Dim blk = If(Sh.Sel.FirstOrDefault(Function(x) x.Row >= 0 AndAlso x.Contains(f, 0)), New CellRange(f, -1, 1, -1))
            If e.RowIndex >= blk.Row AndAlso e.RowIndex < blk.Row + blk.RowCount Then Return
            Dim a As New DragDropBlockEventArgs(blk.Row, -1, blk.RowCount, -1, e.RowIndex, Math.Max(e.ColumnIndex, 0))
            Sp.Raise("DragDropBlock", a)
            If a.Cancel Then Return
            Dim rows = Sh.RowsL.GetRange(blk.Row, blk.RowCount)
            Sh.RowsL.RemoveRange(blk.Row, blk.RowCount)
            Dim t = Math.Min(If(e.RowIndex > blk.Row, e.RowIndex - blk.RowCount + 1, e.RowIndex), Sh.RowsL.Count)
            Sh.RowsL.InsertRange(t, rows)
            Sh.ClearSelection()
            Sh.SetActiveCell(t, 0)
            Invalidate()
        End Sub
        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If e.Button = MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then Press(e.RowIndex, e.ColumnIndex)
        End Sub
        ' The first column of the span that covers cell (r, c), else c.
        Private Function SpanStart(r As Integer, c As Integer) As Integer
            For k = c To 0 Step -1
                If k + Sh.Cells(r, k).ColumnSpan > c AndAlso Sh.Cells(r, k).ColumnSpan > 1 Then Return k
            Next
            Return c
        End Function
        ' A check box toggles and a button reports itself.
        Private Sub Press(r As Integer, c As Integer)
            c = SpanStart(r, c)
            Dim ct = TypeAt(r, c)
            If Not (TypeOf ct Is CheckBoxCellType OrElse TypeOf ct Is ButtonCellType) OrElse Not Editable(r, c) Then Return
            If TypeOf ct Is CheckBoxCellType Then
                Dim cell = Sh.Cells(r, c)
                cell.Value = Not CheckBoxCellType.Checked(cell.Value)
            End If
            Sp.Raise("ButtonClicked", New EditorNotifyEventArgs(r, c, Nothing))
            If TypeOf ct Is CheckBoxCellType Then Sp.Raise("Change", New ChangeEventArgs(r, c))
        End Sub
        Protected Overrides Sub OnCellMouseDoubleClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseDoubleClick(e)
            Dim a As New CellClickEventArgs(e.RowIndex, e.ColumnIndex, e.X, e.Y, e.Button, e.RowIndex < 0, e.ColumnIndex < 0)
            Sp.Raise("CellDoubleClick", a)
            If Not a.Cancel AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso CurrentCell IsNot Nothing AndAlso Not IsCurrentCellInEditMode Then BeginEdit(True)
        End Sub
        ' Mono calls the cell overrides above for data cells only: a press or double-click on a column header raises the
        ' spread's event here, after the grid's own handling (so a box the handler focuses keeps the focus).
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim a = HeaderArgs(e)
            If a IsNot Nothing Then EndEditor()
            MyBase.OnMouseDown(e)
            If a IsNot Nothing Then Sp.Raise("CellClick", a)
        End Sub
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim a = HeaderArgs(e)
            If a IsNot Nothing Then Sp.Raise("CellDoubleClick", a)
        End Sub
        ' The column header cell under the point (Row: the header row), Nothing elsewhere and on the edge that resizes a column.
        Private Function HeaderArgs(e As MouseEventArgs) As CellClickEventArgs
            Dim h = HitTest(e.X, e.Y)
            If Sh Is Nothing OrElse h.Type <> DataGridViewHitTestType.ColumnHeader OrElse h.ColumnIndex < 0 OrElse Cursor = Cursors.VSplit Then Return Nothing
            Dim b = GetCellDisplayRectangle(h.ColumnIndex, -1, False), y = e.Y - b.Y, r = 0
            Do While r < Sh.ColumnHeader.RowCount - 1 AndAlso y >= Sh.ColumnHeader.Rows(r).Height
                y -= CInt(Sh.ColumnHeader.Rows(r).Height)
                r += 1
            Loop
            Return New CellClickEventArgs(r, h.ColumnIndex, e.X - b.X, e.Y - b.Y, e.Button, True, False)
        End Function

        ' ---- moving, selecting, scrolling
        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If syncing OrElse CurrentCell Is Nothing OrElse Sh Is Nothing Then Return
            Dim s = Me.Sh, r = CurrentCell.RowIndex, c = CurrentCell.ColumnIndex
            If r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex Then Return
            Sp.Raise("LeaveCell", New LeaveCellEventArgs(s.ActiveRowIndex, s.ActiveColumnIndex, r, c))
            syncing = True
            Try
                s.SetActiveCell(r, c)
            Finally
                syncing = False
            End Try
            Sp.Raise("EnterCell", New EnterCellEventArgs(r, c))
        End Sub
        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If syncing OrElse Sh Is Nothing Then Return
            Dim sel = Sh.Sel
            sel.Clear()
            If SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
                Dim rows = SelectedRows.Cast(Of DataGridViewRow).Select(Function(x) x.Index).OrderBy(Function(x) x).ToList
                For i = 0 To rows.Count - 1
                    If i > 0 AndAlso rows(i) = rows(i - 1) + 1 Then
                        Dim l = sel(sel.Count - 1)
                        sel(sel.Count - 1) = New CellRange(l.Row, -1, l.RowCount + 1, -1)
                    Else
                        sel.Add(New CellRange(rows(i), -1, 1, -1))
                    End If
                Next
            ElseIf SelectedCells.Count > 1 Then
                Dim cs = SelectedCells.Cast(Of DataGridViewCell).ToList
                Dim r0 = cs.Min(Function(x) x.RowIndex), c0 = cs.Min(Function(x) x.ColumnIndex)
                sel.Add(New CellRange(r0, c0, cs.Max(Function(x) x.RowIndex) - r0 + 1, cs.Max(Function(x) x.ColumnIndex) - c0 + 1))
            End If
            Sp.Raise("SelectionChanged", EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnScroll(e As ScrollEventArgs)
            MyBase.OnScroll(e)
            Dim top = Math.Max(0, FirstDisplayedScrollingRowIndex), left = Math.Max(0, FirstDisplayedScrollingColumnIndex)
            If top <> lastTop Then Sp.Raise("TopChange", New TopChangeEventArgs(lastTop, top))
            If left <> lastLeft Then Sp.Raise("LeftChange", New LeftChangeEventArgs(lastLeft, left))
            lastTop = top
            lastLeft = left
        End Sub
        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If syncing OrElse Sh Is Nothing OrElse e.Column.Index >= Sh.ColumnCount Then Return
            syncing = True
            Try
                Sh.ColsL(e.Column.Index).Width = e.Column.Width
            Finally
                syncing = False
            End Try
            Sp.Raise("ColumnWidthChanged", New ColumnWidthChangedEventArgs(e.Column.Index))
        End Sub

        ' ---- keys: Enter, Tab, Escape, Insert, Delete and the arrows reach DialogKey first.
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim k = keyData And Keys.KeyCode
            If Sh Is Nothing OrElse Not (k = Keys.Enter OrElse k = Keys.Tab OrElse k = Keys.Escape) Then Return MyBase.ProcessDialogKey(keyData)
            If k = Keys.Enter AndAlso IsCurrentCellInEditMode Then EndEdit()
            Return Dialog(keyData) OrElse MyBase.ProcessDialogKey(keyData)
        End Function
        Private Function Dialog(keyData As Keys) As Boolean
            Dim r = Sh.ActiveRowIndex, c = Sh.ActiveColumnIndex
            Dim e As New DialogKeyEventArgs(keyData)
            Sp.Raise("DialogKey", e)
            Dim k = keyData And Keys.KeyCode
            If k = Keys.Enter OrElse k = Keys.Tab OrElse k = Keys.Escape Then
                Dim ch As New DialogCharEventArgs(ChrW(If(k = Keys.Enter, 13, If(k = Keys.Tab, 9, 27))))
                Sp.Raise("DialogChar", ch)
                e.Handled = e.Handled OrElse ch.Handled
            End If
            Return e.Handled OrElse Sh Is Nothing OrElse r <> Sh.ActiveRowIndex OrElse c <> Sh.ActiveColumnIndex
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Sp.Raise("KeyDown", e)
            If e.Handled OrElse Sh Is Nothing Then Return
            Select Case e.KeyCode
                Case Keys.Insert, Keys.Delete, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown
                    If Dialog(e.KeyData) Then
                        e.Handled = True
                        Return
                    End If
                Case Keys.Space
                    If CurrentCell IsNot Nothing AndAlso TypeOf TypeAt(CurrentCell.RowIndex, CurrentCell.ColumnIndex) Is CheckBoxCellType Then
                        Press(CurrentCell.RowIndex, CurrentCell.ColumnIndex)
                        e.Handled = True
                        Return
                    End If
            End Select
            MyBase.OnKeyDown(e)
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Sp.Raise("KeyPress", e)
            If Not e.Handled Then MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            Sp.Raise("KeyUp", e)
            MyBase.OnKeyUp(e)
        End Sub
    End Class
End Namespace
