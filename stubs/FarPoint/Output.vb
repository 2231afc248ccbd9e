' Stand-in for FarPoint Spread printing and Excel export: pages go through System.Drawing.Printing (or to PNG files in
' FpSpread.PrintFolder when no printer is installed); workbooks are written by MiniExcel.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text.RegularExpressions
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Excel
    <Flags>
    Public Enum ExcelSaveFlags
        NoFlags = 0
        SaveCustomColumnHeaders = 1
        SaveCustomRowHeaders = 2
        UseOOXMLFormat = 4
        DataOnly = 8
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum PrintOrientation
        Auto
        Portrait
        Landscape
    End Enum
    Public Enum PrintHeader
        Show
        Hide
    End Enum

    ' Margins in hundredths of an inch.
    Public Class PrintMargin
        Public Top, Bottom, Left, Right, Header, Footer As Integer
        Public Sub New()
        End Sub
        Public Sub New(top As Integer, bottom As Integer, left As Integer, right As Integer, header As Integer, footer As Integer)
            Me.Top = top : Me.Bottom = bottom : Me.Left = left : Me.Right = right : Me.Header = header : Me.Footer = footer
        End Sub
    End Class

    ' Header and footer take "/n" for a new line and "/p" for the page number; other slash codes are dropped.
    Public Class PrintInfo
        Public Property JobName As String
        Public Property Printer As String
        Public Property Header As String
        Public Property Footer As String
        Public Property Orientation As PrintOrientation
        Public Property Margin As New PrintMargin(50, 50, 50, 50, 0, 0)
        Public Property ZoomFactor As Single = 1
        Public Property Preview As Boolean
        Public Property ShowPrintDialog As Boolean
        Public Property ShowGrid As Boolean = True
        Public Property ShowBorder As Boolean = True
        Public Property ShowColor As Boolean = True
        Public Property ColumnHeader As PrintHeader
        Public Property RowHeader As PrintHeader = PrintHeader.Hide
        Public Property UseMax As Boolean = True
    End Class

    Partial Public Class FpSpread
        ' Where page images go when no printer is installed (default: $SPREAD_PRINT_DIR, else the temp folder).
        Public Shared Property PrintFolder As String = If(Environment.GetEnvironmentVariable("SPREAD_PRINT_DIR"), Path.Combine(Path.GetTempPath(), "spread-print"))

        Public Sub PrintSheet(sheet As Integer)
            PrintSheet(If(sheet < 0, ActiveSheet, Sheets(sheet)))
        End Sub

        Public Sub PrintSheet(s As SheetView)
            Dim pi = s.PrintInfo, pos = 0, page = 0
            Dim rows = Enumerable.Range(0, If(pi.UseMax, s.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, s.RowCount)).Where(Function(r) s.Rows(r).Visible).ToList
            Dim name = If(pi.JobName, s.SheetName)
            If PrinterSettings.InstalledPrinters.Count = 0 Then
                Dim w = 827, h = 1169, m = pi.Margin, more = True
                If pi.Orientation = PrintOrientation.Landscape Then w = 1169 : h = 827
                Directory.CreateDirectory(PrintFolder)
                Dim stem = Path.Combine(PrintFolder, Regex.Replace(name, "[\\/:*?""<>|]", "_") & "_" & Now.ToString("yyyyMMddHHmmssfff"))
                Do While more
                    page += 1
                    Using bmp As New Bitmap(w, h), g = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        more = DrawPage(s, g, Rectangle.FromLTRB(m.Left, m.Top, w - m.Right, h - m.Bottom), rows, pos, page)
                        bmp.Save(stem & "_" & page & ".png", Imaging.ImageFormat.Png)
                    End Using
                Loop
                Return
            End If
            Using doc As New PrintDocument
                doc.DocumentName = name
                If Not String.IsNullOrEmpty(pi.Printer) Then doc.PrinterSettings.PrinterName = pi.Printer
                doc.DefaultPageSettings.Landscape = pi.Orientation = PrintOrientation.Landscape
                doc.DefaultPageSettings.Margins = New Margins(pi.Margin.Left, pi.Margin.Right, pi.Margin.Top, pi.Margin.Bottom)
                AddHandler doc.BeginPrint, Sub()
                                               pos = 0
                                               page = 0
                                           End Sub
                AddHandler doc.PrintPage, Sub(o, e)
                                              page += 1
                                              e.HasMorePages = DrawPage(s, e.Graphics, e.MarginBounds, rows, pos, page)
                                          End Sub
                If pi.Preview Then
                    Using d As New PrintPreviewDialog With {.Document = doc}
                        d.ShowDialog()
                    End Using
                ElseIf pi.ShowPrintDialog Then
                    Using d As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                        If d.ShowDialog() = DialogResult.OK Then doc.Print()
                    End Using
                Else
                    doc.Print()
                End If
            End Using
        End Sub

        ' Draws header, column headers, the rows from pos on that fit, and footer; returns whether rows are left.
        Private Function DrawPage(s As SheetView, g As Graphics, area As Rectangle, rows As List(Of Integer), ByRef pos As Integer, page As Integer) As Boolean
            Dim pi = s.PrintInfo, z = If(pi.ZoomFactor > 0, pi.ZoomFactor, 1.0F)
            Dim fnt = If(Font, DefaultFont)
            g.TranslateTransform(area.X, area.Y)
            g.ScaleTransform(z, z)
            Dim aw = CInt(area.Width / z), ah = CInt(area.Height / z), y = 0
            ' Spread reads /l, /c and /r as alignment, the /f codes as font settings, and /d and
            ' /t as the date and time, but this stub deletes them all and centres every header and
            ' footer line.
            Dim txt = Function(t As String) Regex.Replace(Replace(Replace(t, "/n", vbLf), "/p", CStr(page)), "/(f[biu][01]|f[nz]""[^""]*""|c[lr]?|l|r|d[ls]|t[ls])", "")
            If Not String.IsNullOrEmpty(pi.Header) Then
                Dim t = txt(pi.Header)
                TextRenderer.DrawText(g, t, fnt, New Rectangle(0, 0, aw, ah), Color.Black, TextFormatFlags.HorizontalCenter)
                y += TextRenderer.MeasureText(t, fnt).Height + 10
            End If
            Dim foot = If(String.IsNullOrEmpty(pi.Footer), "", txt(pi.Footer))
            Dim bottom = ah - If(foot = "", 0, TextRenderer.MeasureText(foot, fnt).Height + 10)
            Dim cols = Enumerable.Range(0, s.ColumnCount).Where(Function(c) s.Columns(c).Visible AndAlso s.Columns(c).Width > 0).ToList
            Dim cell = Sub(rc As Rectangle, t As String, back As Color, fore As Color, f As Font, al As CellHorizontalAlignment)
                           If pi.ShowColor AndAlso Not back.IsEmpty Then Using b As New SolidBrush(back) : g.FillRectangle(b, rc) : End Using
                           If pi.ShowGrid Then g.DrawRectangle(Pens.Gray, rc)
                           Dim fl = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or If(al = CellHorizontalAlignment.Center, TextFormatFlags.HorizontalCenter, If(al = CellHorizontalAlignment.Right, TextFormatFlags.Right, TextFormatFlags.Left))
                           TextRenderer.DrawText(g, t, If(f, fnt), Rectangle.Inflate(rc, -2, 0), If(pi.ShowColor AndAlso Not fore.IsEmpty, fore, Color.Black), fl)
                       End Sub
            Dim row = Sub(h As Integer, get1 As Func(Of Integer, Cell), hdr As Boolean)
                          Dim x = 0, skip = -1
                          For Each c In cols
                              If c <= skip Then Continue For
                              Dim ce = get1(c), t = ce.Text, w = CInt(s.Columns(c).Width)
                              If ce.ColumnSpan > 1 Then
                                  skip = c + ce.ColumnSpan - 1
                                  w = CInt(cols.Where(Function(k) k >= c AndAlso k <= skip).Sum(Function(k) s.Columns(k).Width))
                              End If
                              If x + w > aw AndAlso x > 0 Then Exit For
                              If TypeOf ce.CellType Is CheckBoxCellType Then t = If(CheckBoxCellType.Checked(ce.Value), "☑ ", "☐ ") & DirectCast(ce.CellType, CheckBoxCellType).Caption
                              cell(New Rectangle(x, y, w, h), t, If(hdr AndAlso ce.BackColor.IsEmpty, Color.Gainsboro, ce.BackColor), ce.ForeColor, ce.Font, If(TypeOf ce.CellType Is CheckBoxCellType, CellHorizontalAlignment.Left, ce.HorizontalAlignment))
                              x += w
                          Next
                          y += h
                      End Sub
            If pi.ColumnHeader = PrintHeader.Show AndAlso s.ColumnHeader.Visible Then
                For r = 0 To s.ColumnHeader.RowCount - 1
                    Dim hr = r
                    row(CInt(s.ColumnHeader.Rows(r).Height), Function(c) s.ColumnHeader.Cells(hr, c), True)
                Next
            End If
            Dim first = pos
            Do While pos < rows.Count AndAlso (y + s.Rows(rows(pos)).Height <= bottom OrElse pos = first)
                Dim r = rows(pos)
                row(CInt(s.Rows(r).Height), Function(c) s.Cells(r, c), False)
                pos += 1
            Loop
            If foot <> "" Then TextRenderer.DrawText(g, foot, fnt, New Rectangle(0, bottom + 10, aw, ah - bottom), Color.Black, TextFormatFlags.HorizontalCenter)
            g.ResetTransform()
            Return pos < rows.Count
        End Function

        ' Writes every sheet (visible columns, headers as column names) to an .xlsx file.
        Public Function SaveExcel(fileName As String, Optional flags As FarPoint.Excel.ExcelSaveFlags = FarPoint.Excel.ExcelSaveFlags.NoFlags) As Boolean
            ' The flags argument is ignored, so output is always .xlsx. Spread itself writes the
            ' older .xls format unless UseOOXMLFormat is set, and it also acts on DataOnly and the
            ' custom header flags.
            Dim book As New Dictionary(Of String, Object)
            For Each s In Sheets
                Dim t As New DataTable
                Dim cols = Enumerable.Range(0, s.ColumnCount).Where(Function(c) s.Columns(c).Visible).ToList
                For Each c In cols
                    Dim n = s.Columns(c).Label, k = n
                    If n = "" Then n = CStr(c + 1)
                    k = n
                    Dim i = 1
                    Do While t.Columns.Contains(k)
                        i += 1
                        k = n & "_" & i
                    Loop
                    t.Columns.Add(k, GetType(Object))
                Next
                For r = 0 To s.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    If Not s.Rows(r).Visible Then Continue For
                    t.Rows.Add(cols.Select(Function(c)
                                               Dim v = s.Cells(r, c).Value
                                               Return If(v IsNot Nothing AndAlso v.GetType.IsValueType, v, s.Cells(r, c).Text)
                                           End Function).ToArray)
                Next
                Dim sn = If(s.SheetName, "Sheet"), nm = sn, j = 1
                Do While book.ContainsKey(nm)
                    j += 1
                    nm = sn & j
                Loop
                book(nm) = t
            Next
            MiniExcelLibs.MiniExcel.SaveAs(fileName, book, overwriteFile:=True)
            Return True
        End Function
    End Class
End Namespace
