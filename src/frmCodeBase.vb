' Frame of the plain code registration screens: the table's rows in a grid, the edit fields, 새로/저장/삭제/닫기.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Public Class frmCodeBase
    Inherits Form

    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Friend LogAuto As Integer
    ''' <summary>
    ''' PrefixCol, when set, narrows the grid list to rows whose column starts with PrefixVal(): a
    ''' PrefixVal of "A" becomes LIKE "A%".
    ''' </summary>
    Protected Table As String, ProgNm As String = "", LogName As String = "", PrefixCol As String = ""
    ''' <summary>
    ''' Column/value pairs added to every WHERE, insert and permission check, so one table can hold
    ''' several screens' rows apart.
    ''' </summary>
    Protected Fixed As New Dictionary(Of String, String)
    ''' <summary>
    ''' Key fields form the WHERE of Seek and delete and the whole ORDER BY, so a screen needs at
    ''' least one; Label becomes the grid header.
    ''' </summary>
    Protected Fields As New List(Of (Col As String, Box As Control, Key As Boolean, Label As String))
    Friend WithEvents Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .Name = "Grid"}
    Protected Edit As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
    Protected Bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
    Friend WithEvents cmdNew As New Button With {.Text = "새로", .Name = "cmdNew"}
    Friend WithEvents cmdSave As New Button With {.Text = "저장", .Name = "cmdSave"}
    Friend WithEvents cmdDelete As New Button With {.Text = "삭제", .Name = "cmdDelete"}
    Friend WithEvents cmdExit As New Button With {.Text = "닫기", .Name = "cmdExit"}

    Public Sub New()
        Size = New Size(820, 600)
        StartPosition = FormStartPosition.Manual
        Controls.Add(Grid) : Controls.Add(Edit) : Controls.Add(Bar)
        Bar.Controls.AddRange({cmdExit, cmdDelete, cmdSave, cmdNew})
    End Sub

    ''' <summary>
    ''' A Nothing box adds only the column, and an empty col adds only the control, such as a
    ''' display-only box.
    ''' </summary>
    Protected Sub AddField(label As String, col As String, box As Control, Optional key As Boolean = False)
        If box IsNot Nothing Then
            Edit.Controls.Add(New Label With {.Text = label, .AutoSize = True, .Margin = New Padding(6, 7, 0, 0)})
            Edit.Controls.Add(box)
        End If
        If col <> "" Then Fields.Add((col, box, key, label))
    End Sub

    Protected Overridable Function FieldValue(col As String, box As Control) As String
        If TypeOf box Is CheckBox Then Return If(CType(box, CheckBox).Checked, "Y", "N")
        ' Check boxes are stored as "Y"/"N", other controls as their trimmed text; ShowValue reads
        ' them back the same way.
        Return Trim(box.Text)
    End Function

    Protected Overridable Sub ShowValue(col As String, box As Control, v As String)
        If TypeOf box Is CheckBox Then
            CType(box, CheckBox).Checked = (v = "Y")
        ElseIf box IsNot Nothing Then
            box.Text = v
        End If
    End Sub

    Protected Overridable Function Ready() As Boolean
        ' Only key fields are required; any empty key blocks save and delete.
        Return Fields.All(Function(f) Not f.Key OrElse FieldValue(f.Col, f.Box) <> "")
    End Function

    Protected Overridable Function PrefixVal() As String
        Return ""
    End Function

    Protected Overridable Sub RowShown(r As DataRow)
    End Sub
    Protected Overridable Sub RowSaved()
    End Sub
    Protected Overridable Sub RowDeleted()
    End Sub

    Protected Function P(c As MySqlCommand, v As Object) As String
        Dim n = "@p" & c.Parameters.Count
        c.Parameters.AddWithValue(n, v)
        Return n
    End Function

    Private Function Where(c As MySqlCommand, keys As Boolean) As String
        Dim w As New List(Of String)
        ' keys True filters by Fixed plus key values for one row; False filters by Fixed plus the
        ' prefix for the list.
        For Each f In Fixed : w.Add(f.Key & "=" & P(c, f.Value)) : Next
        If keys Then
            For Each f In Fields.Where(Function(x) x.Key) : w.Add(f.Col & "=" & P(c, FieldValue(f.Col, f.Box))) : Next
        ElseIf PrefixCol <> "" Then
            w.Add(PrefixCol & " LIKE " & P(c, PrefixVal() & "%"))
        End If
        ' With no condition the WHERE is left out entirely.
        Return If(w.Count = 0, "", " WHERE " & String.Join(" AND ", w))
    End Function

    Private Function SelectSql(c As MySqlCommand, keys As Boolean) As String
        Return "SELECT " & String.Join(",", Fields.Select(Function(f) f.Col)) & " FROM " & KichoTb(Table) & Where(c, keys) &
            " ORDER BY " & String.Join(",", Fields.Where(Function(f) f.Key).Select(Function(f) f.Col))
    End Function

    Protected Overrides Sub OnLoad(e As EventArgs)
        ' The table is created before MyBase.OnLoad raises Load, so subclass Load handlers and
        ' LoadRows find it; Fields must be filled by then.
        TableCreate(myCon, "", WSREC.DBDir, Table)
        MyBase.OnLoad(e)
        LoadRows()
    End Sub

    Friend Sub LoadRows()
        Dim c As New MySqlCommand
        c.CommandText = SelectSql(c, False)
        Grid.DataSource = PRows(c)
        ' Headers are found by column name, so each Col must come back from the SELECT under the
        ' same name.
        For Each f In Fields : Grid.Columns(f.Col).HeaderText = f.Label : Next
    End Sub

    ''' <summary>Shows the row whose keys the edit fields hold; False when there is none.</summary>
    Protected Function Seek() As Boolean
        Dim c As New MySqlCommand
        c.CommandText = SelectSql(c, True)
        Dim t = PRows(c)
        If t.Rows.Count = 0 Then Return False
        ShowRow(t.Rows(0))
        Return True
    End Function

    Protected Sub ShowRow(r As DataRow)
        For Each f In Fields : ShowValue(f.Col, f.Box, r(f.Col) & "") : Next
        RowShown(r)
    End Sub

    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        ' The header row has index -1 and is skipped.
        If e.RowIndex >= 0 Then ShowRow(CType(Grid.Rows(e.RowIndex).DataBoundItem, DataRowView).Row)
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        ' Only TextBox and CheckBox controls placed directly in Edit are cleared; other boxes keep
        ' their values.
        For Each ctl As Control In Edit.Controls
            If TypeOf ctl Is TextBox Then ctl.Text = ""
            If TypeOf ctl Is CheckBox Then CType(ctl, CheckBox).Checked = False
        Next
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim keys = Fields.Where(Function(f) f.Key).ToList
        If Not Ready() Then Msg("코드를 입력하세요.") : Exit Sub
        ' The permission check gets the Fixed columns and key columns with their values, in that
        ' order.
        If ProgNm <> "" AndAlso Not AuthInsertUpdate(cUsrR, ProgNm, Table, Fixed.Keys.Concat(keys.Select(Function(f) f.Col)).ToArray,
                                                      Fixed.Values.Concat(keys.Select(Function(f) FieldValue(f.Col, f.Box))).ToArray) Then Exit Sub
        Dim c As New MySqlCommand, cols As New List(Of String), vals As New List(Of String)
        For Each f In Fixed : cols.Add(f.Key) : vals.Add(P(c, f.Value)) : Next
        For Each f In Fields : cols.Add(f.Col) : vals.Add(P(c, FieldValue(f.Col, f.Box))) : Next
        ' One statement inserts a new row or overwrites every listed column of an existing one:
        ' with Fixed gb=1 and field code "A1" it becomes INSERT ... (gb,code,...) VALUES
        ' (@p0,@p1,...) ON DUPLICATE KEY UPDATE gb=VALUES(gb),code=VALUES(code),...
        c.CommandText = "INSERT INTO " & KichoTb(Table) & " (" & String.Join(",", cols) & ") VALUES (" & String.Join(",", vals) &
            ") ON DUPLICATE KEY UPDATE " & String.Join(",", cols.Select(Function(x) x & "=VALUES(" & x & ")"))
        PExec(c)
        RowSaved()
        LoadRows()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If Not Ready() Then Msg("코드를 입력하세요.") : Exit Sub
        If ProgNm <> "" AndAlso Not AuthChk(cUsrR, ProgNm, "d", True) Then Exit Sub
        Dim c As New MySqlCommand
        ' Deletes by Fixed plus key values, so one row per key set, as in Seek.
        c.CommandText = "DELETE FROM " & KichoTb(Table) & Where(c, True)
        PExec(c)
        RowDeleted()
        ' Clears the edit fields through the same handler the New button runs, then refreshes the
        ' list.
        cmdNew.PerformClick()
        LoadRows()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        ' A logout entry is written only when LogAuto was set for this window.
        If LogAuto <> 0 Then LoginLogInsert_Out(LogAuto, cUsrR, LogName)
        MyBase.OnFormClosed(e)
    End Sub
End Class

''' <summary>Runs parameterised SQL of the code screens on modCommon.myCon.</summary>
Friend Module KichoDb
    Function KichoTb(name As String) As String
        ' Names the table through the database held in WSREC.DBDir, e.g. "db.cc".
        Return WSREC.DBDir & "." & name
    End Function
End Module
