' ICD코드등록 (table icd)
Public Class frmICD코드등록
    Public Sub New()
        InitializeComponent()
        ' Sets table and log name before binding the two fields to their controls.
        Table = "icd" : LogName = "ICD코드등록"
        AddField("코드", "icd_code", txtCode, True)
        AddField("명칭", "icd_myung", txtMyung)
    End Sub
End Class
