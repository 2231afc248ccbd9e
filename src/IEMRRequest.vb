''' <summary>
''' Lets an EMRRequestController read the input and sheet-selected DpModels, and load a list, load
''' one record, or clear.
''' </summary>
Public Interface IEMRRequest
    ReadOnly Property InputData As pelnodexModCommon.DpModel
    ReadOnly Property SelectedDataInSheet As pelnodexModCommon.DpModel
    Sub SetController(controller As EMRRequestController)
    Sub LoadList(dps As List(Of pelnodexModCommon.DpModel))
    Sub LoadData(dp As pelnodexModCommon.DpModel)
    Sub ClearData()
End Interface
