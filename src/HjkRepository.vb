Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Public Class HjkRepository
    Const table As String = "hjk"

    ''' <summary>
    ''' Rewrites one hjk row keyed by code, ymd and ycode. It logs an "A" entry when no log yet
    ''' exists for the code and ymd, and a "U" entry when the stored data text changes.
    ''' </summary>
    Shared Function Save(jk As JkModel, userId As String)
        '작업전 데이터 
        If frm약수가등록.JkLogExists(jk.code, jk.ymd, True) = False Then
            frm약수가등록.jkLogSave("A", userId, jk.code, jk.ymd, True)
        End If
        ' Text snapshot of the current data, compared after the write to decide whether a "U" log
        ' is needed.
        Dim strJkData As String = frm약수가등록.JkDataToString(jk.code, jk.ymd, True)

        ' The old row is deleted unconditionally, so when the condition below fails, the row is
        ' removed and not written back.
        Delete(jk.code, jk.ymd, jk.ycode)

        Dim strSQL As String

        ' A row is written only when ymd is non-empty and bogasan or bogu has a value; And and Or
        ' here evaluate every operand.
        If jk.ymd <> "" And (jk.bogasan <> "" Or jk.bogu <> "") Then
            ' jk_bokdanga, jk_bosdanga, jk_jbkdanga, jk_jbsdanga and jk_etc1 to jk_etc3 are always
            ' written as empty text, and jk_username takes userId rather than a model field.
            strSQL = "
REPLACE INTO hjk( 
jk_code     , jk_ymd    , jk_ycode     , jk_kormyung, jk_engmyung, jk_engname, 
jk_tejang   , jk_bogu   , jk_bogasan   , jk_jbgu    , jk_jbgasan, 
jk_sjgu     , jk_sjgasan, jk_gHcheck, jk_smcheck, jk_naicheck, 
jk_xraycheck, jk_macheck, jk_ycodecheck, jk_bodanga , jk_bokdanga, 
jk_bosdanga , jk_jbdanga, jk_jbkdanga, jk_jbsdanga, jk_ildanga, 
jk_noincheck, jk_extend, jk_daeche, jk_username, jk_addPct,
jk_minusPct, jk_dur, jk_age, jk_agedanwi, jk_etc1, 
jk_etc2     , jk_etc3 ) 
VALUES( 
'" & Esc(jk.code) & "'          , '" & Esc(jk.ymd) & "'    , '" & Esc(jk.ycode) & "'          , '" & Esc(jk.kormyung) & "', '" & Esc(jk.engmyung) & "', '" & Esc(jk.engname) & "', 
'" & Esc(jk.tejang) & "'   , '" & Esc(jk.bogu) & "'   , '" & Esc(jk.bogasan) & "'   , '" & Esc(jk.jbgu) & "'    , '" & Esc(jk.jbgasan) & "', 
'" & Esc(jk.sjgu) & "'     , '" & Esc(jk.sjgasan) & "', '" & Esc(jk.gHcheck) & "'   , '" & Esc(jk.smcheck) & "' , '" & Esc(jk.naicheck) & "', 
'" & Esc(jk.xraycheck) & "', '" & Esc(jk.macheck) & "', '" & Esc(jk.ycodecheck) & "', '" & Esc(jk.bodanga) & "' , '' , 
''                      , '" & Esc(jk.jbdanga) & "', ''                       , ''                     , '" & Esc(jk.ildanga) & "', 
'" & Esc(jk.noincheck) & "', '" & Esc(jk.extend) & "' , '" & Esc(jk.daeche) & "'    , '" & Esc(userId) & "'     , '" & Esc(jk.addPct) & "', 
'" & Esc(jk.minusPct) & "' , '" & Esc(jk.dur) & "'    , '" & Esc(jk.age) & "'       , '" & Esc(jk.agedanwi) & "', '', 
''                      , '' )"

            My_EXECUTE(myCon, strSQL, WSREC.DBDir)
            If strJkData <> frm약수가등록.JkDataToString(jk.code, jk.ymd, True) Then
                frm약수가등록.jkLogSave("U", userId, jk.code, jk.ymd, True)
            End If
        End If
        Return True
    End Function

    Shared Sub Delete(ysCode As String, ymd As String, yCode As String)
        ' Removes the single row matching all three key parts; Save calls it before rewriting that
        ' row.
        Dim strSQL = $" DELETE FROM hjk WHERE jk_code= '{Esc(ysCode)}' " _
                & "  AND jk_ymd = '" & Esc(ymd) & "' " _
                & "AND   jk_ycode = '" & Esc(yCode) & "'  "
        My_EXECUTE(myCon, strSQL, WSREC.DBDir)
        Return
    End Sub

    ''' <summary>
    ''' 삭제
    ''' </summary>
    ''' <remarks>requires AUTH(DELETE)</remarks>
    Friend Shared Sub Delete(ysCode As String, userId As String)
        ' Removes every hjk row for the code, across all dates and ycodes.
        Dim strSQL = $"
DELETE FROM {table}
WHERE jk_code = '{Esc(ysCode)}'"
        My_EXECUTE(myCon, strSQL, WSREC.DBDir)
    End Sub

End Class
