' Manages the pairs of a code and its jinchal values in table mc, or in hmc when hanbang is True.
' Each SQL string is built by formatting, with every value escaped by MySqlHelper.EscapeString.
' GetList reads a code's jinchal values in sorted order. Delete removes one pair and, once the
' code has no pairs left, clears its rows in mce and mcc or in hmce and hmcc. UpdateJinchal moves
' a pair to another jinchal after checking that the target is free. All statements run on the
' shared myCon connection against WSREC.DBDir.
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient

Public Class McJinchalModel
  Private Shared Function McTbl(hanbang As Boolean) As String
    Return If(hanbang, "hmc", "mc")
  End Function

  ''' <summary>
  ''' Appending "" turns Nothing into an empty string before escaping.
  ''' </summary>
  Private Shared Function SqlText(value As String) As String
    Return MySqlHelper.EscapeString(value & "")
  End Function

  ''' <summary>
  ''' True when at least one row still carries this code; only the first row is read.
  ''' </summary>
  Private Function ExistCode(tbl As String) As Boolean
    Dim sql As String =
"
SELECT 1 FROM {0}
WHERE mc_code = '{1}'"

    sql = String.Format(sql, tbl, SqlText(Me.Code))

    Using dr = MyReader(myCon, sql, WSREC.DBDir)
      Return dr.Read
    End Using
  End Function

  ''' <summary>
  ''' True when this code is already paired with the given jinchal.
  ''' </summary>
  Private Function ExistJinchal(tbl As String, jinchal As String)
    Dim sql As String =
"
SELECT 1 FROM {0}
WHERE mc_code = '{1}'
AND mc_jinchal = '{2}'"

    sql = String.Format(sql, tbl, SqlText(Me.Code), SqlText(jinchal))

    Using dr = MyReader(myCon, sql, WSREC.DBDir)
      Return dr.Read
    End Using
  End Function

  Private Sub DeleteMce(hanbang As Boolean)
    Dim tbl = If(hanbang, "hmce", "mce")
    Dim sql As String =
$"DELETE FROM {tbl} WHERE mce_code = '{SqlText(Me.Code)}'"
    Call My_EXECUTE(myCon, sql, WSREC.DBDir)
  End Sub

  Private Sub DeleteMcc(hanbang As Boolean)
    Dim tbl = If(hanbang, "hmcc", "mcc")
    Dim sql As String =
$"DELETE FROM {tbl} WHERE cc_mccode = '{SqlText(Me.Code)}'"
    Call My_EXECUTE(myCon, sql, WSREC.DBDir)
  End Sub

  Public ReadOnly Property JinchalMyung As String
    Get
      ' "00" shows the fixed label for all; other values are resolved by jinchalMyungSeek using
      ' today's date formatted as yyyyMMdd.
      If Jinchal = "00" Then Return "전체"
      Return jinchalMyungSeek(Jinchal, $"{Date.Now:yyyyMMdd}", "")
    End Get
  End Property

  Public Shared Function GetList(code As String, hanbang As Boolean) As List(Of McJinchalModel)
    Dim tbl As String = McTbl(hanbang)

    Dim sQry As String =
$"
SELECT mc_jinchal FROM {tbl}
WHERE mc_code = '{SqlText(code)}'
ORDER BY mc_jinchal"

    Using dr = MyReader(myCon, sQry, WSREC.DBDir)
      Dim result As New List(Of McJinchalModel)

      While dr.Read
        Dim jinchal = New McJinchalModel With {
          .Code = code,
          .Jinchal = Trim(dr!mc_jinchal & "")
        }
        result.Add(jinchal)
      End While

      Return result
    End Using
  End Function

  Friend Function Delete(hanbang As Boolean) As Boolean
    Dim tbl As String = McTbl(hanbang)

    Dim sSql As String =
$"
DELETE FROM {tbl}
WHERE mc_code = '{SqlText(Code)}'
AND mc_jinchal = '{SqlText(Jinchal)}'"

    Call My_EXECUTE(myCon, sSql, WSREC.DBDir)

    ' The check runs after the delete, so the detail rows are dropped only when the last jinchal
    ' for the code is gone. The method returns True whether or not anything was deleted.
    If Not ExistCode(tbl) Then
      Call DeleteMce(hanbang)
      Call DeleteMcc(hanbang)
    End If
    Return True
  End Function

  Friend Function UpdateJinchal(toJinchal As String, hanbang As Boolean) As Boolean
    Dim tbl As String = McTbl(hanbang)

    ' Refuses a target this code already uses, so the update cannot create a duplicate pair; the
    ' user sees a message and the method returns False.
    If ExistJinchal(tbl, toJinchal) Then
      Call Msg("이미 존재하는 진료실입니다.!!", MessageBoxButtons.OK, 1, "")
      Return False
    End If

    Dim sSql As String =
$"
UPDATE {tbl} SET
  mc_jinchal = '{SqlText(toJinchal)}'
WHERE mc_code = '{SqlText(Me.Code)}'
AND mc_jinchal = '{SqlText(Me.Jinchal)}'"

    Call My_EXECUTE(myCon, sSql, WSREC.DBDir)

    Return True
  End Function

  Public Property Code As String
  Public Property Jinchal As String
End Class
