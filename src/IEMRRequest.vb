''' <summary>
''' View contract; its EMRRequestController arrives through SetController.
''' </summary>
Public Interface IEMRRequest
    ReadOnly Property InputData As cspModCommon.DpModel
    ReadOnly Property SelectedDataInSheet As cspModCommon.DpModel
    Sub SetController(controller As EMRRequestController)
    Sub LoadList(dps As List(Of cspModCommon.DpModel))
    Sub LoadData(dp As cspModCommon.DpModel)
    Sub ClearData()
End Interface
