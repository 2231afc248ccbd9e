' Makes the three toggle buttons act as a single-choice selector among the 전체, 사용 and 중지 search
' kinds. Checking one button unchecks the others and raises SearchKindChanged. Clicking one stores
' its kind, which SearchGubun returns, and raises SearchKindClicked.
Imports DevComponents.DotNetBar
Imports ConvenientLib

Partial Public Class SearchButton
    Public Event SearchKindClicked(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SearchKindChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    '클릭할 때마다, 값이 바뀐다.

    Private _currentSearchKind As SearchKind = SearchKind.전체

    Private _xbtnList As New List(Of DevComponents.DotNetBar.ButtonX)()
    Public Sub New()
        InitializeComponent()
        ' The CheckedChanged handler uses this list to uncheck the sibling buttons, so it is
        ' filled only after InitializeComponent has created them.
        _xbtnList = New List(Of DevComponents.DotNetBar.ButtonX)() From {btnAll, btnUse, btnJungji}
    End Sub
    Private Sub btnAll_CheckedChanged(sender As Object, e As EventArgs) Handles btnAll.CheckedChanged, btnUse.CheckedChanged, btnJungji.CheckedChanged
        Dim _xbtn As DevComponents.DotNetBar.ButtonX = CType(sender, DevComponents.DotNetBar.ButtonX)
        ' If the focused button has just turned off, it is checked again, so clicking the active
        ' button cannot leave every button unchecked.
        If _xbtn.Focused Then
            If Not _xbtn.Checked Then
                _xbtn.Checked = True
            End If
        End If
        For Each bt As DevComponents.DotNetBar.ButtonX In _xbtnList
            If Not bt Is _xbtn Then
                bt.Checked = False
            End If
        Next
        RaiseEvent SearchKindChanged(sender, e)
    End Sub

    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click, btnJungji.Click, btnUse.Click
        ' The kind is chosen by control Name, so a button whose Name matches no case leaves the
        ' stored kind as it was.
        Select Case CType(sender, DevComponents.DotNetBar.ButtonX).Name
            Case "btnUse"
                _currentSearchKind = SearchKind.사용
            Case "btnJungji"
                _currentSearchKind = SearchKind.중지
            Case "btnAll"
                _currentSearchKind = SearchKind.전체
        End Select
        ' This event is raised after the field is set, so its handlers read the new SearchGubun.
        RaiseEvent SearchKindClicked(sender, e)
    End Sub

#Region "SearchGubun"
    Public ReadOnly Property SearchGubun As SearchKind
        Get
            Return _currentSearchKind
        End Get
    End Property
#End Region
End Class
