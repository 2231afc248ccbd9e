' Adjusts stop dates, flag strings and hm codes of ys items. ys_etc3 is treated as a row of
' one-character flags addressed by 1-based position: ysEtc3Make first pads it to a fixed length
' with blanks turned into '0', then the callers splice '1' into chosen positions with Left and
' Mid. Item lists come either from a direct ys/jk join or from YsData.GetList with an extra
' condition that starts with AND.
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Partial Module modMainUpdate

    ''' <summary>
    ''' Moves ys_jungji from the first literal to the second for items linked to the listed AH
    ''' codes; yj is not touched here.
    ''' </summary>
    Private Sub YsEndUpdate20220425()
        Dim SQL As String

        SQL = $" 
        SELECT DISTINCT ys_code, jk_ycode FROM ys, jk 
        WHERE ys_code = jk_code 
        AND jk_ycode IN ( 'AH051', 'AH052', 'AH053', 'AH054' )  
        AND ys_jungji = '20220425' 
        ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return
        End If

        For Each dr As DataRow In dt.Rows
            Dim ysCode As String = Trim(dr("ys_code") & "")

            SQL = $" UPDATE ys SET ys_jungji = '20220503' WHERE ys_code = '{ysCode}' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next

        dt.Dispose()
    End Sub


    ''' <summary>
    ''' Sets flag 14 of ys_etc3 to '1' for items linked to 'O7021'. ysEtc3Make with length 14
    ''' returns exactly 14 characters, so Left 13 plus '1' keeps flags 1 to 13.
    ''' </summary>
    Private Sub ysChange20210401()
        Dim SQL As String

        SQL = $"
        SELECT DISTINCT ys_code, ys_etc3 FROM ys, jk 
        WHERE ys_code = jk_code 
        AND jk_ycode = 'O7021' 
        AND MID(ys_etc3, 14, 1) <> '1' 
        ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim ysCode As String
            Dim etc3 As String

            For Each dr As DataRow In dt.Rows
                ysCode = Trim(dr("ys_code") & "")
                etc3 = ysEtc3Make(Trim(dr("ys_etc3") & ""), 14)
                etc3 = Left(etc3, 13) & "1"

                SQL = $"
                UPDATE ys SET 
                  ys_etc3 = '{etc3}' 
                WHERE ys_code = '{ysCode}' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next
        End If

        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Sets flags 13 and 14 to '1' for items with ys_hmcode '0176' or '0917', selecting those whose
    ''' flag 13 is not yet '1'. The string is built to 16 characters, so Left 12, '11' and Mid from
    ''' 15 again give 16.
    ''' </summary>
    Private Sub YsChange20220318()
        Dim models As List(Of YsModel) = YsData.GetList("ys_code, ys_etc3",
            $"AND ys_hmcode IN ( '0176', '0917' ) " &
            "AND MID(ys_etc3, 13, 1) <> '1'", False)

        If models.Count = 0 Then Return
        For Each mdl In models
            Dim etc3 As String = ysEtc3Make(mdl.etc3, 16)
            etc3 = Left(etc3, 12) & "11" & Mid(etc3, 15)

            Dim SQL As String = $"
            UPDATE ys SET 
              ys_etc3 = '{etc3}' 
            WHERE ys_code = '{mdl.code}' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern for '0177', setting only flag 13 and leaving flag 14 as it was.
    ''' </summary>
    Private Sub YsChange20220328()
        Dim models As List(Of YsModel) = YsData.GetList("ys_code, ys_etc3",
            $"AND ys_hmcode IN ( '0177') " &
            "AND MID(ys_etc3, 13, 1) <> '1'", False)

        For Each mdl In models
            Dim etc3 = ysEtc3Make(mdl.etc3, 16)
            etc3 = Left(etc3, 12) & "1" & Mid(etc3, 14)

            Dim sql = $"
                UPDATE ys SET 
                ys_etc3 = '{etc3}' 
                WHERE ys_code = '{mdl.code}' "
            My_EXECUTE(myCon, sql, WSREC.DBDir)
        Next
    End Sub

    ''' <summary>
    ''' Follow-up for '0177' that sets flags 13 and 14 but selects on flag 14, so items already
    ''' handled by YsChange20220328 are picked up again.
    ''' </summary>
    Private Sub YsChange20220405()
        Dim models = YsData.GetList("ys_code, ys_etc3",
            $"AND ys_hmcode IN ( '0177') " &
            "AND MID(ys_etc3, 14, 1) <> '1'", False)

        For Each mdl In models
            Dim etc3 = ysEtc3Make(mdl.etc3, 16)
            etc3 = Left(etc3, 12) & "11" & Mid(etc3, 15)

            Dim sql = $"
                UPDATE ys SET 
                ys_etc3 = '{etc3}' 
                WHERE ys_code = '{mdl.code}' "
            My_EXECUTE(myCon, sql, WSREC.DBDir)
        Next
    End Sub

    ''' <summary>
    ''' Returns the first cLen characters of Etc3, one per position, with missing or blank positions
    ''' written as '0'. The array has cLen + 1 slots and slot 0 stays Nothing, which Join adds as
    ''' nothing, so the length is exactly cLen. Example: "1 0" with cLen 5 gives "10000".
    ''' </summary>
    Private Function ysEtc3Make(Etc3 As String, cLen As Integer) As String
        Dim r(cLen) As String
        For i = 1 To cLen
            Dim Val = Mid(Etc3, i, 1)
            If Trim(Val) = "" Then Val = "0"

            r(i) = Val
        Next

        Return Join(r, "")
    End Function

    ''' <summary>
    ''' Moves items linked to the listed AI codes, or the matching numeric codes on Hanbang tables,
    ''' to '0155', and the single code AI130 or 13130 to '0156'. The OR filter checks each group
    ''' against its own target, so a rerun skips finished items.
    ''' </summary>
    Private Sub HmChange20210707(Optional tHanbang As Boolean = False)
        Dim SQL As String

        Dim preYs = If(tHanbang = True, "hys", "ys")
        Dim preJk = If(tHanbang = True, "hjk", "jk")
        Dim preYj = If(tHanbang = True, "hyj", "yj")
        Dim preSuga = If(tHanbang = True, "hsuga", "suga")

        SQL = $"
        SELECT DISTINCT ys_code, jk_ycode FROM {preYs}, {preJk}
        WHERE ys_code = jk_code "
        If tHanbang Then
            SQL &= vbLf & "AND (( jk_ycode IN ( '13031', '13032', '13033', '13034', '13035' ) AND ys_hmcode <> '0155' ) " &
                        vbLf & "OR ( jk_ycode IN ( '13130' ) AND ys_hmcode <> '0156' )) "
        Else
            SQL &= vbLf & " AND (( jk_ycode IN ( 'AI031', 'AI032', 'AI033', 'AI034', 'AI035' ) AND ys_hmcode <> '0155' ) " &
                       vbLf & "OR ( jk_ycode IN ( 'AI130' ) AND ys_hmcode <> '0156' )) "
        End If
        SQL &= " ORDER BY ys_code ASC "
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return
        End If

        For Each dr As DataRow In dt.Rows
            Dim ysCode As String = Trim(dr("ys_code") & "")
            Dim jkCode As String = Trim(dr("jk_ycode") & "")

            Dim hmCode As String
            ' UCase makes the match ignore letter case; any other selected code belongs to the
            ' '0155' group.
            Select Case UCase(jkCode)
                Case "AI130", "13130"
                    hmCode = "0156"
                Case Else
                    hmCode = "0155"
            End Select

            SQL = $" 
                UPDATE {preYs} SET 
                  ys_hmcode = '{hmCode}' 
                WHERE ys_code = '{ysCode}';

                UPDATE {preYj} SET 
                  ys_hcode = '{Left(hmCode, 2)}'
                , ys_mcode = '{Mid(hmCode, 3, 2)}' 
                WHERE ys_code = '{ysCode}'; "

            ' For non-Hanbang tables the suga update joins the same batch, so one My_EXECUTE call
            ' carries three statements.
            If tHanbang = False Then
                SQL &= $"
                UPDATE {preSuga} SET 
                  su_hcode = '{Left(hmCode, 2)}'
                , su_mcode = '{Mid(hmCode, 3, 2)}' 
                WHERE su_code = '{jkCode}' "
            End If
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Next

        dt.Dispose()
    End Sub

End Module
