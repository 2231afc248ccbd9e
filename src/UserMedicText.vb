' Wraps a group box, whose caption is the GroupTitle property, around a memo editor, exposing the
' editor's text through TextValue and emptying it through Clear.
Imports pelnodexModCommon.modCommon

Public Class UserMedicText

    ''' <summary>グループコントロールタイトル</summary>
    <ComponentModel.DefaultValue("")>
    Public Property GroupTitle As String
        Get
            Return GroupControl1.Text
        End Get
        Set(ByVal value As String)
            GroupControl1.Text = value
        End Set
    End Property

    ''' <summary>ヌルを許可するか</summary>
    <ComponentModel.DefaultValue(True)>
    Public Property TextNull As Boolean

    ''' <summary>テキスト</summary>
    Public Property TextValue As String
        Get
            ' Reads pass the memo text through SqlStr with 0 instead of returning it raw, so a
            ' value read back need not equal the value the setter just assigned.
            Return SqlStr(MemoEdit2.Text, 0)
        End Get
        Set(value As String)
            MemoEdit2.Text = value
        End Set
    End Property

    ''' <summary>クリアする</summary>
    Public Sub Clear()
        MemoEdit2.Text = ""
    End Sub

End Class
