' 코드검색: the cc phrases of section Gubun, narrowed by txtSearch; the chosen one is handed back as Sayu
Imports MySql.Data.MySqlClient

Public Class frmCodeSearch
    Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Sayu gets the chosen phrase text, not its code; it keeps its value when the window closes
    ''' without a choice.
    ''' </summary>
    Friend Gubun As String = "", Sayu As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend Sub Dataload()
        ' Gubun & "" turns Nothing into "", and the trimmed search text is wrapped in % for a
        ' contains-match.
        Dim c As New MySqlCommand("SELECT cc_code, cc_myung FROM " & KichoTb("cc") & " WHERE cc_gubun=@g AND cc_myung LIKE @s ORDER BY cc_code")
        c.Parameters.AddWithValue("@g", Gubun & "")
        c.Parameters.AddWithValue("@s", "%" & Trim(txtSearch.Text) & "%")
        sprCode.DataSource = PRows(c)
    End Sub

    Private Sub sprCode_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles sprCode.DataBindingComplete
        ' Columns 0 and 1 follow the SELECT order, code then phrase.
        sprCode.Columns(0).HeaderText = "코드"
        sprCode.Columns(1).HeaderText = "내용"
        sprCode.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    ''' <summary>
    ''' Every keystroke runs the query again.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        Dataload()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click, sprCode.DoubleClick
        If sprCode.CurrentRow Is Nothing Then Exit Sub
        ' Column 1 holds cc_myung, so the phrase is returned.
        Sayu = sprCode.CurrentRow.Cells(1).Value & ""
        Close()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub
End Class
