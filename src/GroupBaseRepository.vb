' Reads the groupbase table and returns its groups as code and name pairs, ordered by group code.
' The query is built as text in steps: fixed section, division and index filters first, then
' optional filters, then the ORDER BY, which must come last.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Public Class GroupBaseRepository

	Public Shared Function GetGroups(gbSection As String, gbGubun As String, gIndex As Integer, lGroup As String, mGroup As String) As List(Of (code As String, name As String))
		Dim items As New List(Of (code As String, name As String))
		Dim sql As String

		sql = $"
SELECT * FROM groupbase 
WHERE gb_section = '{MySqlHelper.EscapeString("" & gbSection)}' 
AND gb_gubun = '{MySqlHelper.EscapeString("" & gbGubun)}' 
AND gb_index = '{gIndex}' "

		' Blank or whitespace-only group arguments add no filter, so those levels stay
		' unrestricted.
		If Trim(lGroup) <> "" Then
			sql = sql & $" 
AND gb_lgroup = '{MySqlHelper.EscapeString(lGroup)}' "
		End If
		If Trim(mGroup) <> "" Then
			sql = sql & $" 
AND gb_mgroup = '{MySqlHelper.EscapeString(mGroup)}' "
		End If

		sql = sql & " 
ORDER BY gb_group ASC "

		' Prefixing "" turns database nulls into empty strings before trimming. The Using block
		' closes the reader once every row has been copied.
		Using sdr As MySqlDataReader = MyReader(myCon, sql, WSREC.DBDir)
			Do While sdr.Read
				Dim code As String = Trim(sdr("gb_group") & "")
				Dim name As String = Trim(sdr("gb_groupname") & "")
				items.Add((code, name))
			Loop
		End Using

		Return items
	End Function

End Class
