' Reads a coded table, whose name the caller supplies, in two levels. GetHCodes lists the
' top-level entries. GetMCodes lists the sub-entries under one of them. Each returns code and name
' pairs, with the first two characters of kt_code as the top-level code and characters three and
' four as the sub-code.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Public Class KtRepository

	Public Shared Function GetHCodes(tableName As String) As List(Of (code As String, name As String))

		Dim items As New List(Of (code As String, name As String))

		' A row counts as top-level when its first two characters fall between '01' and '15' and
		' characters three and four are '00'. For example, '0300' yields hcode '03'.
		Dim sql As String = $"
SELECT LEFT(kt_code, 2) AS hcode, kt_myung FROM {tableName}
WHERE LEFT(kt_code, 2) >= '01' 
AND LEFT(kt_code, 2) <= '15' 
AND MID(kt_code, 3, 2) = '00' 
ORDER BY kt_code"
		Using sdr As MySqlDataReader = MyReader(myCon, sql, WSREC.DBDir)

			Do While sdr.Read
				Dim hCode As String = Trim(sdr("hCode") & "")
				Dim ktMyung As String = Trim(sdr("kt_myung") & "")

				items.Add((hCode, ktMyung))
			Loop

		End Using

		Return items
	End Function

	Public Shared Function GetMCodes(tableName As String, hCode As String) As List(Of (code As String, name As String))
		Dim items As New List(Of (code As String, name As String))

		' This is a prefix match on hCode, and rows with the sub-code '00' are dropped. For
		' example, hCode '03' and kt_code '0312' yield mcode '12'. An empty hCode leaves the
		' pattern as '%', which matches every row.
		Dim sql As String = $"
SELECT MID(kt_code, 3, 2) AS mcode, kt_myung FROM {tableName}
WHERE kt_code LIKE '{MySqlHelper.EscapeString("" & hCode)}%' 
AND MID(kt_code, 3, 2) <> '00' 
ORDER BY mcode ASC "
		Using sdr As MySqlDataReader = MyReader(myCon, sql, WSREC.DBDir)
			Do While sdr.Read
				Dim code As String = Trim(sdr("mCode") & "")
				Dim name As String = Trim(sdr("kt_myung") & "")
				items.Add((code, name))
			Loop
		End Using

		Return items
	End Function

End Class
