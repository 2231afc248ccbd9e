' Parameterised statements on modCommon.myCon for the screens and classes written from their callers.
Imports MySql.Data.MySqlClient

Friend Module modPq
    Private Function PCmd(sql As String, p() As Object) As MySqlCommand
        Dim c As New MySqlCommand(sql)
        For i = 0 To p.Length - 1
            c.Parameters.AddWithValue("@p" & i, If(p(i), ""))
        Next
        Return c
    End Function

    ''' <summary>Puts c on modCommon.myCon, open and in the clinic's database.</summary>
    Private Function OnCon(c As MySqlCommand) As MySqlCommand
        UseDb(myCon, WSREC.DBDir)
        c.Connection = myCon
        Return c
    End Function

    ''' <summary>Rows of a command that carries its own parameters.</summary>
    Function PRows(c As MySqlCommand) As DataTable
        Dim t As New DataTable
        Using a As New MySqlDataAdapter(OnCon(c))
            a.Fill(t)
        End Using
        Return t
    End Function

    Function PExec(c As MySqlCommand) As Integer
        Return OnCon(c).ExecuteNonQuery()
    End Function

    ''' <summary>Rows of sql with @p0, @p1 ... bound to p.</summary>
    Function PQ(sql As String, ParamArray p() As Object) As DataTable
        Using c = PCmd(sql, p)
            Return PRows(c)
        End Using
    End Function

    Function PX(sql As String, ParamArray p() As Object) As Integer
        Using c = PCmd(sql, p)
            Return PExec(c)
        End Using
    End Function

    ''' <summary>First column of the first row as text, "" when there is none.</summary>
    Function PV(sql As String, ParamArray p() As Object) As String
        Dim t = PQ(sql, p)
        Return If(t.Rows.Count = 0, "", Trim(t.Rows(0)(0) & ""))
    End Function

    ''' <summary>Column c of the grid row r as trimmed text.</summary>
    Function GV(g As DataGridView, r As Integer, c As Integer) As String
        Return Trim(g.Rows(r).Cells(c).Value & "")
    End Function
End Module

''' <summary>Small list dialog: a filter box over a grid; Enter or double-click picks the row.</summary>
Friend Class SeekDialog
    Inherits Form
    Private ReadOnly _load As Func(Of String, DataTable)
    Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Top}
    Private ReadOnly grd As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
    Public Picked As DataRow

    Sub New(title As String, text As String, load As Func(Of String, DataTable))
        _load = load
        Me.Text = title
        Size = New Size(560, 480)
        StartPosition = FormStartPosition.CenterScreen
        KeyPreview = True
        Controls.Add(grd)
        Controls.Add(txt)
        txt.Text = text
        AddHandler txt.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then Fill() : grd.Focus() : e.SuppressKeyPress = True
        AddHandler grd.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Pick()
        AddHandler grd.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then Pick() : e.Handled = True
        AddHandler KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then Close()
        AddHandler Shown, Sub(s, e) grd.AutoResizeColumns()
        Fill()
    End Sub

    Private Sub Fill()
        grd.DataSource = _load(Trim(txt.Text))
        If Visible Then grd.AutoResizeColumns()
    End Sub

    Private Sub Pick()
        If grd.CurrentRow Is Nothing Then Exit Sub
        Picked = CType(grd.CurrentRow.DataBoundItem, DataRowView).Row
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>Shows the list and returns the picked row, Nothing when closed without a pick.</summary>
    Shared Function Run(title As String, text As String, load As Func(Of String, DataTable)) As DataRow
        Using d As New SeekDialog(title, text, load)
            If d.ShowDialog() = DialogResult.OK Then Return d.Picked
        End Using
        Return Nothing
    End Function
End Class
