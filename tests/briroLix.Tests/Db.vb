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
