''' <summary>Shared by the tests: the program started as the README's setup user, messages collected instead of shown.</summary>
Public Module Db
    Public Said As New List(Of String)

    Public Sub Start(Optional user As String = "admin")
        Said.Clear()
        MsgHook = Function(t, b)
                      Said.Add(t)
                      Return If(b = MessageBoxButtons.OK, DialogResult.OK, DialogResult.Yes)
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
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = formName)
    End Function
End Module
