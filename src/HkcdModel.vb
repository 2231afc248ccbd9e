' Extends KcdModel without adding members; both constructors only forward to the matching base
' constructors.
Imports System.ComponentModel, System.Data.SqlClient, System.Windows.Forms

Public Class HkcdModel
  Inherits KcdModel

  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(dr As IDataReader)
    MyBase.New(dr)
  End Sub
End Class
