Imports System.Reflection

''' <summary>Shared by the tests: the program started as the README's setup user, messages collected instead of shown.</summary>
Public Module Db
    Public Said As New List(Of String)

    Public Sub Start(Optional user As String = "admin")
        Said.Clear()
        MsgHook = Function(t, b)
                      Said.Add(t)
                      Return If(b = MessageBoxButtons.OK OrElse b = MessageBoxButtons.OKCancel, DialogResult.OK, DialogResult.Yes)
                  End Function
        Assert.True(modStart.StartUp({"/user:" & user}))
    End Sub

    Public Function Exec(sql As String) As Integer
        Return My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Function

    Public Function Value(sql As String) As String
        Dim t = My_SELECT(myCon, sql, WSREC.DBDir)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0) & "")
    End Function

    ''' <summary>Clicks the main menu's item of a clsKicho entry and returns the form it opened (Nothing if none).</summary>
    Public Function OpenFromMenu(entry As String, formName As String) As Form
        Dim m As New frmMain
        CType(m.MainMenuStrip.Items(0), ToolStripMenuItem).DropDownItems(entry).PerformClick()
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = formName AndAlso Not f.IsDisposed)
    End Function

    ''' <summary>Every control inside c, at any depth.</summary>
    Public Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Const BF = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>Runs a screen's own method (the handler an event runs), looked up on its class or a base class.</summary>
    Public Function Run(o As Object, name As String, ParamArray a() As Object) As Object
        Dim t = o.GetType()
        Do Until t.GetMethod(name, BF Or BindingFlags.DeclaredOnly) IsNot Nothing
            t = t.BaseType
        Loop
        Return t.GetMethod(name, BF Or BindingFlags.DeclaredOnly).Invoke(o, a)
    End Function

    ''' <summary>A key pressed on the grid or the editor of its cell: the message loop pre-processes it, then hands it to the control.</summary>
    Public Sub Press(g As DataGridView, k As Keys)
        Dim c As Control = If(g.EditingControl, g), m = Message.Create(c.Handle, &H100, CType(CInt(k), IntPtr), IntPtr.Zero)
        If c.PreProcessControlMessage(m) = PreProcessControlState.MessageProcessed Then Return
        Run(c, "WndProc", m)
    End Sub

    ''' <summary>Mouse messages (WM_LBUTTONDOWN, WM_RBUTTONDOWN, ups, WM_LBUTTONDBLCLK) as the grid's window gets them over cell (c, r); r -1 is the column header, c -1 the row header.</summary>
    Public Sub MouseOn(g As DataGridView, c As Integer, r As Integer, ParamArray msgs() As Integer)
        Dim b = g.GetCellDisplayRectangle(c, r, False), at = New IntPtr((b.Y + b.Height \ 2) << 16 Or (b.X + b.Width \ 2))
        For Each m In msgs
            Run(g, "WndProc", Message.Create(g.Handle, m, New IntPtr(If(m = &H204, 2, If(m = &H201 OrElse m = &H203, 1, 0))), at))
        Next
    End Sub

    ''' <summary>Pixels darker than 0.3 brightness in that area of the control as it draws itself.</summary>
    Public Function Dark(c As Control, area As Drawing.Rectangle) As Integer
        Using bm As New Drawing.Bitmap(c.Width, c.Height)
            c.DrawToBitmap(bm, c.ClientRectangle)
            Return (From x In Enumerable.Range(area.X, area.Width), y In Enumerable.Range(area.Y, area.Height) Where bm.GetPixel(x, y).GetBrightness() < 0.3).Count()
        End Using
    End Function

    ''' <summary>A control of a screen by its property name.</summary>
    Public Function Ctl(f As Object, name As String) As Object
        Return f.GetType().GetProperty(name, BF).GetValue(f)
    End Function

    ''' <summary>Runs act on the visible form of that type name, name or title once it shows (a modal dialog), then closes it.</summary>
    Public Sub WhenShown(name As String, act As Action(Of Form))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso (x.GetType().Name = name OrElse x.Name = name OrElse x.Text.StartsWith(name)))
                                If d Is Nothing Then Exit Sub
                                tm.Stop()
                                Try
                                    act(d)
                                Catch ex As Exception
                                    Console.WriteLine(ex)
                                End Try
                                If d.Visible AndAlso d.DialogResult = DialogResult.None Then d.Close()
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Answers the next save dialog (an Excel export) with a new file in the temp folder; returns its path.</summary>
    Public Function SaveAs(name As String) As String
        Dim p = IO.Path.Combine(IO.Path.GetTempPath(), name & ".xlsx")
        IO.File.Delete(p)
        WhenShown("Save As", Sub(d)
                                 d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".xlsx") AndAlso Not c.Text.StartsWith("Excel")).Text = p
                                 d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                             End Sub)
        Return p
    End Function
End Module
