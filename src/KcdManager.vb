''' <summary>
''' Classifies edited code models as new, changed or unchanged against loaded lists, and queues row
''' keys for deletion. GetState picks the list by han; AddDelAuto queues keys that Delete sends to a
''' repository, then clears.
''' </summary>
Public Class KcdManager
    Public Property Kcds As IEnumerable(Of KcdModel) = New List(Of KcdModel)
    Public Property hKcds As New List(Of HkcdModel)

    Private _delAutos As New List(Of Integer)

    Public Function GetState(kcd As KcdModel, Optional ByVal han As Boolean = False) As UpdateState
        ' An Auto of zero marks a model never stored, so it counts as new.
        If kcd.Auto = 0 Then Return UpdateState.Create
        Dim ck As KcdModel = If(han,
                    hKcds.Where(Function(k) k.Auto = kcd.Auto).FirstOrDefault(),
                    Kcds.Where(Function(k) k.Auto = kcd.Auto).FirstOrDefault())
        ' No match by Auto also yields Update, not Create.
        If ck IsNot Nothing AndAlso ck.IsEqual(kcd) Then Return UpdateState.NoChanged
        Return UpdateState.Update

    End Function

    Public Sub AddDelAuto(auto As Integer)
        _delAutos.Add(auto)
    End Sub

    Public Sub Delete(userId As String, Optional ByVal han As Boolean = False)
        If _delAutos.Count = 0 Then Return

        For Each auto In _delAutos
            If han Then
                Call HkcdRepository.DeleteskCodeList(auto, userId)
            Else
                Call KcdRepository.DeleteSkCodeList(auto, userId)
            End If
        Next

        ' Emptying the queue keeps a later Delete call from resending the same keys.
        _delAutos.Clear()

    End Sub

End Class

Public Class HkcdSaveModel
    Public Property Hkcd As HkcdModel
    Public Property State As UpdateState
End Class
Public Class KcdSaveModel
    Public Property Kcd As KcdModel
    Public Property State As UpdateState
End Class
