' Further hm code moves and a stop-date reset for ys items. Each move writes the four-character
' code to ys_hmcode and its two halves to yj; none of these updates suga. hYsHmChange20220915
' works only on the Hanbang tables, the others on ys and yj or as chosen by tHanbang.
Imports pelnodexModCommon.modCommon

Partial Module modMainUpdate

    ''' <summary>
    ''' Moves only items whose ys_hmcode is exactly ohmCode, so an item already set to some other
    ''' code stays put. ysCodes goes into the IN list as given and must already be quoted and
    ''' comma-separated, as in " 'JA200', 'JA201' ".
    ''' </summary>
    Private Sub ysHmChange(ysCodes As String, ohmCode As String, hmCode As String, Optional tHanbang As Boolean = False)
        Dim preYs = If(tHanbang = True, "hys", "ys")
        Dim preJk = If(tHanbang = True, "hjk", "jk")
        Dim preYj = If(tHanbang = True, "hyj", "yj")
        Dim SQL As String

        SQL = $"
SELECT DISTINCT ys_code FROM {preYs}, {preJk} 
WHERE ys_code = jk_code 
AND jk_ycode IN ( {ysCodes} ) 
AND ys_hmcode = '{ohmCode}' 
ORDER BY ys_code ASC "
        Using dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            For Each dr As DataRow In dt.Rows
                Dim ysCode = Trim(dr("ys_code") & "")

                SQL = $" 
UPDATE {preYs} SET 
  ys_hmcode = '{hmCode}' 
WHERE ys_code = '{ysCode}' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                SQL = $" 
UPDATE {preYj} SET 
  ys_hcode = '{Left(hmCode, 2)}' 
, ys_mcode = '{Mid(hmCode, 3, 2)}'
WHERE ys_code = '{ysCode}' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Clears ys_jungji in both ys and yj for the listed AH items whose stop date equals one fixed
    ''' value.
    ''' </summary>
    Private Sub ysChange20221020()
        Dim SQL As String

        SQL = $"
        SELECT DISTINCT ys_code FROM ys, jk 
        WHERE ys_code = jk_code 
        AND jk_ycode IN ( 'AH145', 'AH146', 'AH147', 'AH148', 'AH078', 'AH079' ) 
        AND ys_jungji = '20221001' 
        ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim ysCode As String
            For Each dr As DataRow In dt.Rows
                ysCode = Trim(dr("ys_code") & "")

                SQL = $"
                UPDATE ys SET ys_jungji = '' WHERE ys_code = '{ysCode}';
                UPDATE yj SET ys_jungji = '' WHERE ys_code = '{ysCode}'; "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Works on Hanbang tables for rows with ys_yakgu '1': '90401' goes to '0181' and the six other
    ''' listed codes to '0325'. The value read from ys_hmcode is always replaced in the Select Case.
    ''' </summary>
    Private Sub hYsHmChange20220915()
        Dim SQL As String

        SQL = $" 
        SELECT DISTINCT ys_code, jk_ycode, ys_hmcode FROM hys, hjk 
        WHERE ys_code = jk_code 
        AND ys_yakgu = '1' 
        AND (( jk_ycode = '90401' AND ys_hmcode <> '0181' ) OR ( jk_ycode IN ( '90411', '90412', '90421', '90422' , '90431', '90432' ) AND ys_hmcode <> '0325' )) 
        ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim ysCode, jkCode, hmCode As String

            For Each dr As DataRow In dt.Rows
                ysCode = Trim(dr("ys_code") & "")
                jkCode = Trim(dr("jk_ycode") & "")
                hmCode = Trim(dr("ys_hmcode") & "")

                Select Case UCase(jkCode)
                    Case "90401"
                        hmCode = "0181"
                    Case Else
                        hmCode = "0325"
                End Select

                SQL = $"UPDATE hys SET ys_hmcode = '{hmCode}' WHERE ys_code = '{ysCode}';
              UPDATE hyj SET ys_hcode = '{Left(hmCode, 2)}', ys_mcode = '{Mid(hmCode, 3, 2)}' WHERE ys_code = '{ysCode}';"
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next
        End If

        dt.Dispose()
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Splits every item at '0202': one linked to AH033 goes to '0160', any other to '0220'. Rows
    ''' are distinct per ys_code and jk_ycode, so an item linked to several codes is updated once
    ''' per row and the last row read decides its code.
    ''' </summary>
    Private Sub YsHmChange20220801()
        Dim SQL As String

        SQL = $" 
        SELECT DISTINCT ys_code, jk_ycode, ys_hmcode FROM ys, jk 
        WHERE ys_code = jk_code 
        AND ys_hmcode IN ( '0202' ) 
        ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim ysCode, jkCode, hmCode As String

            For Each dr As DataRow In dt.Rows
                ysCode = Trim(dr("ys_code") & "")
                jkCode = Trim(dr("jk_ycode") & "")
                hmCode = Trim(dr("ys_hmcode") & "")

                Select Case UCase(jkCode)
                    Case "AH033"
                        hmCode = "0160"
                    Case Else
                        hmCode = "0220"
                End Select

                SQL = $"UPDATE ys SET ys_hmcode = '{hmCode}' WHERE ys_code = '{ysCode}';
              UPDATE yj SET ys_hcode = '{Left(hmCode, 2)}', ys_mcode = '{Mid(hmCode, 3, 2)}' WHERE ys_code = '{ysCode}';"
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next
        End If
    End Sub

End Module
