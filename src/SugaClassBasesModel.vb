' Holds gubun, three class codes with their names, three extra fields and two more class codes,
' all as strings, filled optionally from a reader row.
Imports System.ComponentModel, System.Data.SqlClient, System.Windows.Forms

Public Class SugaClassBasesModel

  Public Property Gubun As String

  Public Property Lclass As String

  Public Property Mclass As String

  Public Property Sclass As String

  Public Property Lclassname As String

  Public Property Mclassname As String

  Public Property Sclassname As String

  Public Property Etc1 As String

  Public Property Etc2 As String

  Public Property Etc3 As String

  Public Property YsClass As String

  Public Property YsSclass As String


  ''' <summary>
  ''' Unlike the other models here, this empty constructor leaves every property Nothing, not an
  ''' empty string.
  ''' </summary>
  Sub New()

  End Sub

  Sub New(dr As IDataReader)
    ConvenientLib.Common.Sqls.DataReaderEx.SetProperties(Me, dr)
  End Sub
End Class
