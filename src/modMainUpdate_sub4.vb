' Holds reclassification, price and flag corrections of item data. ysHmChangeBase reports whether
' it moved anything, and mainUpdate adds a kt or hkt reference row only in that case. Price steps
' fold jk_addpct into the base price and copy it to yj; flag steps rewrite jk check columns,
' ys_etc3 positions or dp_hostype. Each step selects what still differs from its target and
' updates it row by row through My_EXECUTE.
Imports pelnodexModCommon.modCommon

Partial Module modMainUpdate

    ''' <summary>
    ''' Moves each item linked to a listed jk_ycode whose ys_hmcode differs from hmCode, writing the
    ''' code to ys and its halves to yj. Returns False when no item needed the change and True
    ''' otherwise. With notXray set, jk_xraycheck is also cleared on the item's jk rows.
    ''' </summary>
    Private Function ysHmChangeBase(ysCodes As String, hmCode As String, Optional tHanbang As Boolean = False, Optional notXray As Boolean = False) As Boolean
        Dim preYs = If(tHanbang = True, "hys", "ys")
        Dim preJk = If(tHanbang = True, "hjk", "jk")
        Dim preYj = If(tHanbang = True, "hyj", "yj")
        Dim SQL As String
        SQL = $" 
      SELECT DISTINCT ys_code FROM {preYs}, {preJk} 
      WHERE ys_code = jk_code 
      AND jk_ycode IN ( {ysCodes} ) 
      AND ys_hmcode <> '{hmCode}' 
      ORDER BY ys_code ASC "
        Using dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            ' Returning inside Using still disposes the table.
            If dt.Rows.Count < 1 Then
                Return False
            End If

            For Each dr As DataRow In dt.Rows
                Dim ysCode = Trim(dr("ys_code") & "")
                SQL = " UPDATE " & preYs & " SET 
                ys_hmcode = '" & hmCode & "' 
                WHERE ys_code = '" & ysCode & "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                SQL = " UPDATE " & preYj & " SET 
                ys_hcode = '" & Left(hmCode, 2) & "',  
                ys_mcode = '" & Mid(hmCode, 3, 2) & "'
                WHERE ys_code = '" & ysCode & "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                If notXray = True Then
                    SQL = " UPDATE " & preJk & " SET 
                jk_xraycheck = '' 
                WHERE jk_code = '" & ysCode & "' "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                End If
            Next
        End Using

        Return True
    End Function

    ''' <summary>
    ''' Finds each schema whose name begins with JINRYO or HAN and whose jyreduce table has a
    ''' jy_auto column, drops that table and creates it again through TableCreate.
    ''' </summary>
    Private Sub jyreduceChange()
        Dim SQL = "
SELECT TABLE_SCHEMA FROM information_schema.COLUMNS
WHERE (TABLE_SCHEMA LIKE 'JINRYO%' OR TABLE_SCHEMA LIKE 'HAN%')
AND TABLE_NAME = 'jyreduce' 
AND COLUMN_NAME = 'jy_auto' "
        Using dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count < 1 Then
                Return
            End If

            For Each dr As DataRow In dt.Rows
                Dim schema = Trim(dr("TABLE_SCHEMA") & "")

                SQL = $"
DROP TABLE IF EXISTS {schema}.jyreduce "
                My_EXECUTE(myCon, SQL, schema)

                ' Only a schema named exactly jinryo, in any case, uses the jinryo definition;
                ' every other match, such as jinryo2, uses hjinryo.
                Dim tName = If(LCase(schema) = "jinryo", "jinryo", "hjinryo")
                TableCreate(myCon, tName, schema, "jyreduce")
            Next
        End Using
    End Sub


    ''' <summary>
    ''' Folds jk_addpct into jk_bodanga for rows with the listed jk_ycode values and writes the
    ''' result to all three jk prices and to yj. fieldsStr must name jk_code, jk_ymd, jk_bodanga and
    ''' jk_addpct, since the loop reads them, and whereStr is appended as given, so it must start
    ''' with AND.
    ''' </summary>
    Private Sub dangaReset(ysCodes As String,
                           Optional tHanbang As Boolean = False,
                           Optional fieldsStr As String = "",
                           Optional whereStr As String = "")
        Dim preJk = If(tHanbang = True, "hjk", "jk")
        Dim preYj = If(tHanbang = True, "hyj", "yj")
        Dim SQL As String

        SQL = $" SELECT {fieldsStr} FROM {preJk} 
      WHERE jk_ycode IN ( {ysCodes} ) "
        If Trim(whereStr) <> "" Then
            SQL &= vbLf & $" {whereStr} "
        End If
        SQL &= vbLf & " ORDER BY jk_code ASC, jk_ymd ASC "
        Using dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            For Each dr As DataRow In dt.Rows
                Dim jkCode As String = Trim(dr("jk_code") & "")
                Dim jkYmd As String = Trim(dr("jk_ymd") & "")
                Dim jkDanga As Double = Val(Trim(dr("jk_bodanga") & ""))
                Dim jkAddpct As Double = Val(Trim(dr("jk_addpct") & ""))

                ' Example: 1000 with 30 percent gives 1000 × 130 / 100 = 1300, with no rounding.
                ' Val turns an unreadable value into 0. Rows come in ascending jk_ymd per code, so
                ' yj ends with the price of the latest date.
                Dim newDanga As Double = jkDanga * ((100 + jkAddpct) / 100)

                SQL = $" UPDATE {preJk} SET 
                jk_bodanga = '{newDanga}', 
                jk_jbdanga = '{newDanga}', 
                jk_ildanga = '{newDanga}', 
                jk_addpct = '0' 
                WHERE jk_code = '{jkCode}'
                AND jk_ymd = '{jkYmd}' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                SQL = $" UPDATE {preYj} SET 
                jk_bodanga = '{newDanga}'
                WHERE ys_code = '{jkCode}' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Resets jk_bogu, jk_jbgu and jk_sjgu to '0' on the jk rows of one fixed jk_ymd whose jk_bogu
    ''' is '3', and jk_bogu in yj for the same item. Rows already reset no longer match jk_bogu =
    ''' '3'.
    ''' </summary>
    Private Sub guChange20250101(ysCodes As String, Optional tHanbang As Boolean = False)
        Dim SQL As String

        Dim preJk = If(tHanbang = True, "hjk", "jk")
        Dim preYj = If(tHanbang = True, "hyj", "yj")

        SQL = " SELECT DISTINCT jk_code FROM " & preJk & " 
            WHERE jk_ycode IN ( " & ysCodes & " ) 
            AND jk_ymd = '20250101' 
            AND jk_bogu = '3' 
            ORDER BY jk_code ASC "
        Using dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            For Each dr As DataRow In dt.Rows
                Dim jkCode As String = Trim(dr("jk_code") & "")

                SQL = " UPDATE " & preJk & " SET 
                jk_bogu = '0', 
                jk_jbgu = '0', 
                jk_sjgu = '0' 
                WHERE jk_code = '" & jkCode & "'
                AND jk_ymd = '20250101' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                SQL = " UPDATE " & preYj & " SET 
                jk_bogu = '0'
                WHERE ys_code = '" & jkCode & "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Same moves as ysHmChangeBase, but without its early exit and result.
    ''' </summary>
    Private Sub ysHmChange20240101(ysCodes As String, hmCode As String, Optional tHanbang As Boolean = False, Optional notXray As Boolean = False)
        Dim preYs = If(tHanbang = True, "hys", "ys")
        Dim preJk = If(tHanbang = True, "hjk", "jk")
        Dim preYj = If(tHanbang = True, "hyj", "yj")
        Dim SQL As String

        SQL = " SELECT DISTINCT ys_code FROM " & preYs & ", " & preJk & " 
            WHERE ys_code = jk_code 
            AND jk_ycode IN ( " & ysCodes & " ) 
            AND ys_hmcode <> '" & hmCode & "' 
            ORDER BY ys_code ASC "
        Using dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            For Each dr As DataRow In dt.Rows
                Dim ysCode = Trim(dr("ys_code") & "")
                SQL = " UPDATE " & preYs & " SET 
                ys_hmcode = '" & hmCode & "' 
                WHERE ys_code = '" & ysCode & "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                SQL = " UPDATE " & preYj & " SET 
                ys_hcode = '" & Left(hmCode, 2) & "',  
                ys_mcode = '" & Mid(hmCode, 3, 2) & "'
                WHERE ys_code = '" & ysCode & "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                If notXray = True Then
                    SQL = " UPDATE " & preJk & " SET 
                jk_xraycheck = '' 
                WHERE jk_code = '" & ysCode & "' "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                End If
            Next
        End Using
    End Sub
    ''' <summary>
    ''' Sets dp_hostype for dp rows of gubun 04 to 06, except code '00', and marks each with
    ''' dp_etc10 = '1' so it is not picked again.
    ''' </summary>
    Private Sub dpChange20240101()
        Dim SQL As String = " SELECT * FROM dp "
        SQL += " WHERE dp_gubun IN ( '04', '05', '06' ) "
        SQL += " AND dp_code <> '00' "
        SQL += " AND dp_etc10 <> '1' "
        SQL += " ORDER BY dp_gubun ASC, dp_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count < 1 Then
            dt.Dispose()
            dt = Nothing
            Return
        End If

        For Each dr As DataRow In dt.Rows
            Dim gubun = Trim(dr("dp_gubun") & "")
            Dim dpCode = Trim(dr("dp_code") & "")
            Dim yoyangkiho = Trim(dr("dp_yoyangkiho") & "")
            Dim dpChamgo = Left(Trim(dr("dp_chamgo") & ""), 2)

            ' The third character of dp_yoyangkiho decides: '2' or '3' is kept; '0' or '1' becomes
            ' '0' when dp_chamgo starts with '30' and '1' otherwise; anything else maps from
            ' dp_chamgo, 30 to '0', 25 to '1', 20 to '2', other to '3'. Example: a blank third
            ' character with dp_chamgo "20" gives '2'.
            Dim etc3 As String = Mid(yoyangkiho, 3, 1)
            Select Case Trim(etc3)
                Case "0", "1"
                    If Trim(dpChamgo) = "30" Then
                        etc3 = "0"
                    Else
                        etc3 = "1"
                    End If
                Case "2", "3"
                Case Else
                    Select Case Trim(dpChamgo)
                        Case "30"
                            etc3 = "0"
                        Case "25"
                            etc3 = "1"
                        Case "20"
                            etc3 = "2"
                        Case Else
                            etc3 = "3"
                    End Select
            End Select

            SQL = " UPDATE dp SET "
            SQL += " dp_etc10 = '1', "
            SQL += " dp_hostype = '" & etc3 & "' "
            SQL += " WHERE dp_gubun = '" & gubun & "' "
            SQL += " AND dp_code = '" & dpCode & "' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next

        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Sets the four check columns to 'Y' on jk rows of items linked to OH011 where any of them is
    ''' not yet 'Y', one update per code and jk_ymd.
    ''' </summary>
    Private Sub jkChange20230831()
        Dim SQL As String = $" 
            SELECT DISTINCT ys_code, jk_ymd FROM ys, jk 
            WHERE ys_code = jk_code 
            AND jk_ycode IN ( 'OH011') 
            AND ( jk_ghcheck <> 'Y' OR jk_smcheck <> 'Y' OR jk_naicheck <> 'Y' OR jk_noincheck <> 'Y' ) 
            ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            dt = Nothing
            Return
        End If

        For Each dr As DataRow In dt.Rows
            Dim ysCode As String = Trim(dr("ys_code") & "")
            Dim jkYmd As String = Trim(dr("jk_ymd") & "")
            SQL = $" 
                UPDATE jk SET 
                jk_ghcheck = 'Y',
                jk_smcheck = 'Y',
                jk_naicheck = 'Y',
                jk_noincheck = 'Y'
                WHERE jk_code = '{ysCode}'
                AND jk_ymd = '{jkYmd}' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next
        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Sets flags 1, 4, 13 and 14 of ys_etc3 to '1' for the same OH011 items, keeping the rest.
    ''' </summary>
    Private Sub YsChange20230831()
        Dim SQL As String = " 
SELECT DISTINCT ys_code, ys_etc3 FROM ys, jk 
WHERE ys_code = jk_code 
AND jk_ycode IN ( 'OH011') 
AND ( LEFT(ys_etc3, 1) <> '1' OR MID(ys_etc3, 4, 1) <> '1'  OR MID(ys_etc3, 13, 1) <> '1' OR MID(ys_etc3, 14, 1) <> '1' ) 
ORDER BY ys_code ASC "
        Dim changes As List(Of ChangeData) = MyQuery(Of ChangeData)(SQL, WSREC.DBDir)
        If changes.Count = 0 Then Return

        For Each mdl In changes
            Dim newEtc3 As String = ysEtc3Make(mdl.Etc3, 16)
            ' Rebuilds the 16-character string as '1' + flags 2–3 + '1' + flags 5–12 + '11' +
            ' flags 15–16; for example "0000000000000000" becomes "1001000000001100".
            newEtc3 = $"1{Mid(newEtc3, 2, 2)}1{Mid(newEtc3, 5, 8)}11{Mid(newEtc3, 15, 2)}"

            SQL = $" 
UPDATE ys SET 
  ys_etc3 = '{newEtc3}' 
WHERE ys_code = '{mdl.Code}' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next
    End Sub


End Module
