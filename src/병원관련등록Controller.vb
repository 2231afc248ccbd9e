' Coordinates a view through I병원관련등록 by forwarding save, delete, clear and load requests to the
' view's currently selected control. Save and Delete first show a Yes/No prompt with the date
' formatted from _view.Ymd, and only a Yes reaches the control.
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

Public Class 병원관련등록Controller
    Dim _view As I병원관련등록
    Private Sub SetInfoText()
        _view.SetInfoText(_view.SelectedControl.GetInformationText())
    End Sub
    Public Sub New(ByVal view As I병원관련등록, ByVal loginUser As userRecord)
        _view = view
        ' Registers the controller before Init, so the view already has it while initializing.
        _view.SetController(Me)
        _view.Init()

        ' Stores the login-log result on the user before the record is kept in MUsrR.
        loginUser.plogAuto = LoginLogInsert(loginUser, "병원관련등록")
        MUsrR = loginUser
    End Sub
    Public Property MUsrR As userRecord
    Friend Function Save() As Boolean
        If Not Msg($"{sFormat(_view.Ymd, "0000년 00월 00일")} 병원관련정보를 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
            Return False
        End If

        Return _view.SelectedControl.Save()

    End Function

    Friend Function Delete() As Boolean
        If Not Msg($"{sFormat(_view.Ymd, "0000년 00월 00일")} 병원관련정보를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.Yes Then
            Return False
        End If

        ' After a Yes, Delete returns True whatever the control does.
        _view.SelectedControl.Delete()

        Return True

    End Function

    Friend Sub Clear()
        _view.SelectedControl.Clear()
        ' Reapplies control properties after clearing.
        SetControlProperties()
    End Sub

    Friend Sub Load()
        ' Properties and info text are set before the control loads its data.
        SetControlProperties()
        SetInfoText()
        _view.SelectedControl.Load()

    End Sub

    Friend Sub SetControlProperties()
        _view.SelectedControl.SetControlProperties()

    End Sub
End Class
