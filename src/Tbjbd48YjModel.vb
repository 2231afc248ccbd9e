' Maps one reader row to six string fields by explicit column name, appending "" so that DBNull
' columns become empty strings.
Imports System.ComponentModel, System.Data.SqlClient, System.Windows.Forms, ConvenientLib.Common.Sqls

Public Class Tbjbd48YjModel
  Public Property MedcInfType As String
  Public Property MedcCd As String
  Public Property AdptFrDt As String
  Public Property YsCode As String
  Public Property YsJungji As String
  Public Property JkKormyung As String

  ''' <summary>
  ''' Each listed column must exist in the result set, or the lookup by name throws.
  ''' </summary>
  Sub New(dr As IDataReader)
    Me.MedcInfType = dr!medc_inf_type & ""
    Me.MedcCd = dr!medc_cd & ""
    Me.AdptFrDt = dr!adpt_fr_dt & ""

    Me.YsCode = dr!ys_code & ""
    Me.YsJungji = dr!ys_Jungji & ""
    Me.JkKormyung = dr!jk_kormyung & ""
  End Sub

End Class
