''' <summary>
''' Holds a code, a row index, three boolean flags and three further string fields; it carries data
''' only and has no behavior.
''' </summary>
Public Class CBSKDto
#Region "Region"
  Public Property Code As String
  Public Property Row As Integer
  Public Property JSkChk As Boolean
  Public Property Reload As Boolean
  Public Property DupChk As Boolean
  Public Property SkMyung As String
  Public Property SkMyung2 As String
  Public Property SpecialCode As String

#End Region
End Class
