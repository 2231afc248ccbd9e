' Holds one row of ten text fields keyed by Code. The parameterless constructor sets every field
' to an empty string, and the other copies values from the reader's current row.
Imports ConvenientLib.Common, ConvenientLib.Common.Extentions, ConvenientLib.Common.Sqls
Imports System.ComponentModel, System.Data.SqlClient, System.Windows.Forms

Public Class MedInfoModel
  Public Property Code As String
  Public Property Labelgubun As String
  Public Property Hyoneung As String
  Public Property Annae As String
  Public Property Bogwan As String
  Public Property Simsagijun As String
  Public Property Userid As String
  Public Property Etc1 As String
  Public Property Etc2 As String
  Public Property Etc3 As String

  Public Sub New()
    Code = ""
    Labelgubun = ""
    Hyoneung = ""
    Annae = ""
    Bogwan = ""
    Simsagijun = ""
    Userid = ""
    Etc1 = ""
    Etc2 = ""
    Etc3 = ""
  End Sub

  ''' <summary>
  ''' The reader must already be on a row. Any field that SetProperties does not set stays Nothing
  ''' rather than empty.
  ''' </summary>
  Public Sub New(dr As IDataReader)
    ConvenientLib.Common.Sqls.DataReaderEx.SetProperties(Me, dr)
  End Sub
End Class
