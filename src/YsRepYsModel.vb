' Holds two code, name and jungji sets plus a Ymd string, filled only from a reader row by
' DataReaderEx.SetProperties; there is no parameterless constructor.
Imports ConvenientLib.Common.Sqls

Public Class YsRepYsModel
  Public Property Code As String
  Public Property Ymd As String

  Public Property Rcode As String

  Public Property Name As String

  Public Property Rname As String

  Public Property Jungji As String

  Public Property Rjungji As String


  Sub New(dr As IDataReader)
    ConvenientLib.Common.Sqls.DataReaderEx.SetProperties(Me, dr)
  End Sub
End Class
