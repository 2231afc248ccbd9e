' Holds maintenance steps that correct item master data in the MySQL database reached through
' myCon, using the My_SELECT and My_EXECUTE helpers with the database name from WSREC.DBDir. Most
' steps select the rows that still need a change, then issue one UPDATE per row, so a repeated run
' finds nothing left when the filter excludes the new value. A reclassification keeps three places
' in step: the four-character ys_hmcode in ys, its two halves in yj, and the suga row keyed by the
' jk_ycode.
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient

Module modMainUpdate

    ''' <summary>
    ''' Returns True when at least one br row has the given br_code. Appending an empty string turns
    ''' Nothing into an empty string before MySqlHelper.EscapeString escapes it.
    ''' </summary>
    Function brCodeExist(brCode As String) As Boolean
        Dim r As Boolean = False
        Dim SQL = " SELECT 1 FROM br "
        SQL += " WHERE br_code = '" & MySqlHelper.EscapeString(brCode & "") & "' "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        r = dt.Rows.Count > 0

        dt.Dispose()

        Return r
    End Function

    ''' <summary>
    ''' Moves each ys item linked through jk to a listed jk_ycode onto ys_hmcode '0612', then writes
    ''' the code split into '06' and '12' to yj and to the suga row of that jk_ycode. Rows already
    ''' at the target are excluded, so the routine can run again. A ys_code linked to several listed
    ''' codes comes back once per code, which only repeats the ys and yj updates.
    ''' </summary>
    Private Sub ysHmChange()
        Dim SQL As String
        SQL = " SELECT DISTINCT ys_code, jk_ycode FROM ys, jk "
        SQL += " WHERE ys_code = jk_code "
        SQL += " AND jk_ycode IN ( 'MM141', 'MM142', 'MM143' ) "
        SQL += " AND ys_hmcode <> '0612' "
        SQL += " ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, "")
        If dt.Rows.Count < 0 Then
            dt = Nothing
            Return
        End If

        Dim ysCode As String
        Dim jkCode As String

        For Each dr As DataRow In dt.Rows
            ysCode = Trim(dr("ys_code") & "")
            jkCode = Trim(dr("jk_ycode") & "")

            SQL = " UPDATE ys SET "
            SQL += " ys_hmcode = '0612' "
            SQL += " WHERE ys_code = '" & ysCode & "' "
            My_EXECUTE(myCon, SQL, "")

            SQL = " UPDATE yj SET "
            SQL += " ys_hcode = '06', "
            SQL += " ys_mcode = '12' "
            SQL += " WHERE ys_code = '" & ysCode & "' "
            My_EXECUTE(myCon, SQL, "")

            SQL = " UPDATE suga SET "
            SQL += " su_hcode = '06', "
            SQL += " su_mcode = '12' "
            SQL += " WHERE su_code = '" & jkCode & "' "
            My_EXECUTE(myCon, SQL, "")
        Next

        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Same steps as ysHmChange for the single jk_ycode 'A3000', with target '1410' stored as '14'
    ''' and '10' in yj and suga.
    ''' </summary>
    Private Sub ysHmChange2()
        Dim SQL As String
        SQL = " SELECT DISTINCT ys_code, jk_ycode FROM ys, jk "
        SQL += " WHERE ys_code = jk_code "
        SQL += " AND jk_ycode = 'A3000' "
        SQL += " AND ys_hmcode <> '1410' "
        SQL += " ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, "")
        If dt.Rows.Count < 0 Then
            dt = Nothing
            Return
        End If

        Dim ysCode As String
        Dim jkCode As String

        For Each dr As DataRow In dt.Rows
            ysCode = Trim(dr("ys_code") & "")
            jkCode = Trim(dr("jk_ycode") & "")

            SQL = " UPDATE ys SET "
            SQL += " ys_hmcode = '1410' "
            SQL += " WHERE ys_code = '" & ysCode & "' "
            My_EXECUTE(myCon, SQL, "")

            SQL = " UPDATE yj SET "
            SQL += " ys_hcode = '14', "
            SQL += " ys_mcode = '10' "
            SQL += " WHERE ys_code = '" & ysCode & "' "
            My_EXECUTE(myCon, SQL, "")

            SQL = " UPDATE suga SET "
            SQL += " su_hcode = '14', "
            SQL += " su_mcode = '10' "
            SQL += " WHERE su_code = '" & jkCode & "' "
            My_EXECUTE(myCon, SQL, "")
        Next

        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' The table name ktTbl is concatenated into the SQL as given, while each value is escaped.
    ''' REPLACE INTO replaces a row that clashes on a unique key, so a second call with the same
    ''' code overwrites the name instead of failing.
    ''' </summary>
    Sub ktTableInsert(ByVal ktTbl As String, ByVal ktCode As String, ByVal ktMyung As String, ByVal ktKita As String, ByVal ktUsername As String)
        Dim SQL As String

        SQL = " REPLACE INTO " & ktTbl & " "
        SQL += " ( kt_code, kt_myung, kt_kita, kt_username ) "
        SQL += " VALUES ( "
        SQL += " '" & MySqlHelper.EscapeString(ktCode & "") & "', '" & MySqlHelper.EscapeString(ktMyung & "") & "', '" & MySqlHelper.EscapeString(ktKita & "") & "', '" & MySqlHelper.EscapeString(ktUsername & "") & "' ) "

        My_EXECUTE(myCon, SQL, "")
    End Sub
    ''' <summary>
    ''' Reads two three-character percentages from each of WSREC.IlbanPer and WSREC.JaboPer and
    ''' returns them as factors through the ByRef arguments; a part that is not numeric leaves its
    ''' factor at 1. For example IlbanPer "100120" gives IlI = 1.0 and IlII = 1.2.
    ''' </summary>
    Private Sub baseAddGasanSeek(ByRef IlI As Single, ByRef IlII As Single, _
                                 ByRef JaboI As Single, ByRef JaboII As Single)
        Dim s = WSREC.IlbanPer

        IlI = 1
        If IsNumeric(Left(s, 3)) Then IlI = CSng(Left(s, 3)) / 100
        IlII = 1
        If IsNumeric(Mid(s, 4, 3)) Then IlII = CSng(Mid(s, 4, 3)) / 100
        s = WSREC.JaboPer
        JaboI = 1
        If IsNumeric(Left(s, 3)) Then JaboI = CSng(Left(s, 3)) / 100
        JaboII = 1
        If IsNumeric(Mid(s, 4, 3)) Then JaboII = CSng(Mid(s, 4, 3)) / 100
    End Sub

    ''' <summary>
    ''' Folds jk_addpct into the stored price for items in hm group '08' with an empty ys_jungji,
    ''' reading the cs2002 schema and writing per jk_code and jk_ymd. Setting jk_addpct to '0' takes
    ''' the row out of the ROUND(jk_addpct, 0) &gt; 0 filter, so each row is converted once.
    ''' </summary>
    Private Sub sugaAmendment()
        Dim SQL As String

        SQL = " SELECT * FROM cs2002.ys, cs2002.jk "
        SQL += vbLf + " WHERE ys_code = jk_code "
        SQL += vbLf + " AND ys_jungji = '' "
        SQL += vbLf + " AND ROUND(jk_addpct, 0) > 0 "
        SQL += vbLf + " AND LEFT(ys_hmcode, 2) = '08' "
        SQL += vbLf + " AND jk_ymd >= '20140801' "
        SQL += vbLf + " ORDER BY jk_code ASC, jk_ymd ASC  "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return
        End If

        Dim jkCode As String
        Dim jkYmd As String
        Dim jkBodanga As Double
        Dim jkAddpct As Double
        Dim JkJbDanga As Double
        Dim JkIlDanga As Double
        Dim SuDanga2 As Double
        Dim IlbanI As Single
        Dim IlbanII As Single
        Dim JaboI As Single
        Dim JaboII As Single

        baseAddGasanSeek(IlbanI, IlbanII, JaboI, JaboII)

        For Each dr As DataRow In dt.Rows
            jkCode = Trim(dr("jk_code") & "")
            jkYmd = Trim(dr("jk_ymd") & "")
            jkBodanga = 0
            If IsNumeric(Trim(dr("jk_bodanga") & "")) Then
                jkBodanga = CDec(Trim(dr("jk_bodanga") & ""))
            End If
            jkAddpct = 0
            If IsNumeric(Trim(dr("jk_addpct") & "")) Then
                jkAddpct = CDec(Trim(dr("jk_addpct") & ""))
            End If

            ' Example: jk_bodanga 1000 and jk_addpct 20 give 1200; with JaboII 1.2 and IlbanII 1.0
            ' the jb price becomes 1440 and the il price 1200. Only the second factor of each pair
            ' is used.
            SuDanga2 = RoundD(jkBodanga * (1 + jkAddpct / 100), 2, False, "")
            JkJbDanga = RoundD(SuDanga2 * JaboII, 2, False, "")
            JkIlDanga = RoundD(SuDanga2 * IlbanII, 2, False, "")

            SQL = " UPDATE jk SET "
            SQL += vbLf + " jk_bodanga = '" & SuDanga2 & "', "
            SQL += vbLf + " jk_jbdanga = '" & JkJbDanga & "', "
            SQL += vbLf + " jk_ildanga = '" & JkIlDanga & "', "
            SQL += vbLf + " jk_addpct = '0' "
            SQL += vbLf + " WHERE jk_code = '" & jkCode & "' "
            SQL += vbLf + " AND jk_ymd = '" & jkYmd & "' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Row type for MyQuery in YsChange20230831, which reads Code as the ys code to update and Etc3
    ''' as the flag string to rebuild.
    ''' </summary>
    Public Class ChangeData
        Public Property Code As String
        Public Property Etc3 As String
    End Class

End Module
