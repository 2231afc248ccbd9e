' Extends MedInfoModel without adding members; its constructors forward unchanged to the base
' ones.
Imports System.ComponentModel, System.Data.SqlClient, System.Windows.Forms

Public Class HmedInfoModel
  Inherits MedInfoModel

  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(dr As IDataReader)
    MyBase.New(dr)
  End Sub
End Class
