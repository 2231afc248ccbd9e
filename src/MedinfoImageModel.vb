' Holds a code, an image as a byte array and three extra text fields. The empty constructor leaves
' Image as Nothing while the strings start empty.
Imports ConvenientLib.Common, ConvenientLib.Common.Extentions, ConvenientLib.Common.Sqls
Imports System.ComponentModel, System.Data.SqlClient, System.Drawing, System.Windows.Forms

Public Class MedinfoImageModel
  Public Property Code As String
  Public Property Image As Byte()
  Public Property Etc1 As String
  Public Property Etc2 As String
  Public Property Etc3 As String

  Public Sub New()
    Code = ""
    Image = Nothing
    Etc1 = ""
    Etc2 = ""
    Etc3 = ""
  End Sub

  Public Sub New(dr As IDataReader)
    ConvenientLib.Common.Sqls.DataReaderEx.SetProperties(Me, dr)
  End Sub
End Class
