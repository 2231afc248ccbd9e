' Data carriers: a search filter that reports whether any text criterion is filled, a second
' filter with four text fields, and a saving bundle that pairs one HerbsCdModel and its changed
' flag with full, changed and removed HerbsCdlModel lists.
Imports pelnodexModCommon

Public Class HerbsSearchDTO
    Friend Property limitIndex As Integer
    Friend Property YCode As String
    Friend Property Name As String
    Friend Property Site As String
    Friend Property Sungbun As String

    Friend Property IsTopChanged As Boolean

    Friend ReadOnly Property IsSearchDataExists As Boolean
        Get
            ' Compares only with ""; in VB an unset (Nothing) string also equals "", so unset
            ' fields count as empty.
            Return YCode <> "" OrElse Name <> "" OrElse Site <> "" OrElse Sungbun <> ""
        End Get
    End Property
End Class

Public Class HerbsPresSearchDTO
    Public Property Category As String
    Public Property Disease As String
    Public Property Code As String
    Public Property Name As String
End Class

Public Class HerbsCdSavingModel
    Public Property Hc As HerbsCdModel
    Public Property HcChanged As Boolean
    Public Property Hcls As List(Of HerbsCdlModel)
    Public Property ChangedHcls As List(Of HerbsCdlModel)
    Public Property RemovedHcls As List(Of HerbsCdlModel)
End Class

Public Class HerbsCdModel
End Class

Public Class HerbsCdlModel
End Class
