''' <summary>
''' Bound to an I병원관련등록 view; saves with a Boolean result, loads, loads from history, clears,
''' deletes and supplies information text.
''' </summary>
Public Interface IFoodStaff
    Sub SetView(view As I병원관련등록)
    Function Save() As Boolean
    Sub Load()
    Sub LoadFromHistory()
    Sub Clear()
    Sub Delete()
    Sub SetControlProperties()
    Function GetInformationText() As String
End Interface
