''' <summary>
''' Gives a 병원관련등록Controller Saup, Ymd, Gubun, a user record, the selected IFoodStaff and a default
''' FoodStaffModel, and takes info text; of the properties, only Ymd is writable.
''' </summary>
Public Interface I병원관련등록
    Sub SetController(controller As 병원관련등록Controller)
    Function GetDefaultFoodStaffModel() As pelnodexModCommon.FoodStaffModel
    Sub Init()
    ReadOnly Property Saup As String
    Property Ymd As String
    ReadOnly Property Gubun As String
    ReadOnly Property MUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    ReadOnly Property SelectedControl As IFoodStaff
    Sub SetInfoText(text As String)
End Interface
