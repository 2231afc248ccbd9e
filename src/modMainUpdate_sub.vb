' Moves ys items to new hm codes, keeping ys.ys_hmcode, its two-character halves in yj and, for
' the non-Hanbang tables only, the suga row of the jk_ycode in step. Hanbang variants use the
' h-prefixed tables (hys, hyj, hjk, hsuga), and each row's updates are sent as one multi-statement
' string to My_EXECUTE. A row is selected only while it still has the code it is moved from or
' lacks its target, so a rerun leaves moved items alone.
Imports pelnodexModCommon.modCommon

Partial Module modMainUpdate


    Private Sub hmChange20201101()
        Dim SQL As String
        ' Two passes: False works on ys, yj, jk and suga; True works on the h-prefixed tables and
        ' runs only when WSREC.HanbangYn is set.
        Dim hosingYn() As Boolean = {False, True}

        For i = 0 To hosingYn.Length - 1
            Dim hanbang = hosingYn(i)
            If hanbang = True Then
                If WSREC.HanbangYn = False Then
                    Continue For
                End If
            End If

            Dim preYs = If(hanbang = True, "hys", "ys")
            Dim preYj = If(hanbang = True, "hyj", "yj")
            Dim preJk = If(hanbang = True, "hjk", "jk")
            Dim preSuga = If(hanbang = True, "hsuga", "suga")

            ' The Hanbang pass matches a single code, the other pass seven.
            Dim jkCodes As String = If(hanbang = True, " '90108' ", " 'IA101', 'IA102', 'IA103', 'IA104', 'IA105', 'IA106', 'IA107' ")
            SQL = $"
                SELECT DISTINCT ys_code, jk_ycode FROM {preYs}, {preJk} 
                WHERE ys_code = jk_code 
                AND jk_ycode IN ({jkCodes}) 
                AND ys_hmcode <> '0143' 
                ORDER BY ys_code ASC "
            Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                dt.Dispose()
                Continue For
            End If

            For Each dr As DataRow In dt.Rows
                Dim ysCode = Trim(dr("ys_code") & "")
                Dim jkYcode As String = Trim(dr("jk_ycode") & "")

                SQL = $"
                UPDATE {preYs} SET 
                ys_hmcode = '0143' 
                WHERE ys_code = '{ysCode}';
                
                UPDATE {preYj} SET 
                ys_hcode = '01', 
                ys_mcode = '43' 
                WHERE ys_code = '{ysCode}'; "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)

                ' hsuga is never written here; only the non-Hanbang pass updates suga.
                If hanbang = False Then
                    SQL = $"
                    UPDATE {preSuga} SET 
                    su_hcode = '01', 
                    su_mcode = '43' 
                    WHERE su_code = '{jkYcode}'; "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)
                End If
            Next

            dt.Dispose()
        Next
    End Sub


    ''' <summary>
    ''' Moves items linked to 'AH035' or 'AH036' to '0169', updating ys, yj and suga in one
    ''' three-statement batch per row.
    ''' </summary>
    Private Sub hmChange20210219()
        Dim SQL As String

        SQL = $"
        SELECT DISTINCT ys_code, jk_ycode FROM ys, jk 
        WHERE ys_code = jk_code 
        AND jk_ycode IN ( 'AH035', 'AH036' ) 
        AND ys_hmcode <> '0169' 
        ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return
        End If

        For Each dr As DataRow In dt.Rows
            Dim ysCode As String = Trim(dr("ys_code") & "")
            Dim jkYcode As String = Trim(dr("jk_ycode") & "")

            SQL = $"
            UPDATE ys SET 
            ys_hmcode = '0169' 
            WHERE ys_code = '{ysCode}';
            
            UPDATE yj SET 
            ys_hcode = '01', 
            ys_mcode = '69' 
            WHERE ys_code = '{ysCode}'; 

            UPDATE suga SET 
            su_hcode = '01', 
            su_mcode = '69' 
            WHERE su_code = '{jkYcode}'; "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next

        dt.Dispose()
    End Sub
    ''' <summary>
    ''' Splits items still at ys_hmcode '0210' by the first five characters of their jk_ycode.
    ''' Because the old code is matched exactly, a moved item no longer qualifies on a later run.
    ''' </summary>
    Private Sub hmChange20210101(Optional tHanbang As Boolean = False)
        Dim SQL As String

        Dim preYs = If(tHanbang = True, "hys", "ys")
        Dim preJk = If(tHanbang = True, "hjk", "jk")
        Dim preYj = If(tHanbang = True, "hyj", "yj")
        Dim preSuga = If(tHanbang = True, "hsuga", "suga")

        SQL = $"
            SELECT DISTINCT ys_code, jk_ycode FROM {preYs}, {preJk} 
            WHERE ys_code = jk_code 
            AND ys_hmcode = '0210' "
        If tHanbang Then
            SQL &= $" 
            AND LEFT(jk_ycode, 5) IN ( '15369', '15379' ) "
        Else
            SQL &= $" 
            AND LEFT(jk_ycode, 5) IN ( 'AB369', 'AB379' ) "
        End If
        SQL &= $" 
            ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return
        End If

        For Each dr As DataRow In dt.Rows
            Dim ysCode = Trim(dr("ys_code") & "")
            Dim jkCode = Trim(dr("jk_ycode") & "")

            Dim hscode As String
            Dim hmcode As String

            ' Characters 3 to 5 choose the target in both table sets, since codes such as 'AB369'
            ' and '15369' share them: '369' gives '02' + '15' = ys_hmcode '0215', and '379' gives
            ' '0214'. The SQL filter leaves only these two cases, so Case Else is a guard.
            Select Case Mid(jkCode, 3, 3)
                Case "369"
                    hscode = "02"
                    hmcode = "15"
                Case "379"
                    hscode = "02"
                    hmcode = "14"
                Case Else
                    Continue For
            End Select

            SQL = $"
                UPDATE {preYs} SET 
                  ys_hmcode = '{hscode & hmcode}' 
                WHERE ys_code = '{ysCode}';

                UPDATE {preYj} SET 
                  ys_hcode = '{hscode}', 
                  ys_mcode = '{hmcode}' 
                WHERE ys_code = '{ysCode}'; "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

            ' As in hmChange20201101, hsuga is left unchanged on the Hanbang pass.
            If tHanbang = False Then
                SQL = $"
                UPDATE {preSuga} SET 
                  su_hcode = '{hscode}', 
                  su_mcode = '{hmcode}' 
                WHERE su_code = '{jkCode}' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            End If
        Next

        dt.Dispose()
    End Sub


End Module
