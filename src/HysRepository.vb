Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Public Class HysRepository
    Const table As String = "hys"

    Public Shared Function CodeExists(code As String) As Boolean
        ' True when at least one hys row has this code; Using closes the reader after the single
        ' Read.
        Dim strSQL = $"
SELECT 1 FROM {table}
WHERE ys_code = '{Esc(code)}' "

        Using rs = MyReader(myCon, strSQL, WSREC.DBDir)
            Return rs.Read()
        End Using
    End Function

    ''' <summary>
    ''' Writes the full hys row for ys.Code. It adds an "A" log when the code has none yet, and a
    ''' "U" log when the data text differs after the write.
    ''' </summary>
    Public Shared Function Save(ys As HysModel, userId As String)
        If frm약수가등록.YsLogExists(ys.Code, True) = False Then
            frm약수가등록.YsLogSave("A", userId, ys.Code, True)
        End If

        ' Text snapshot taken before the write; comparing it with the text read afterwards decides
        ' the "U" log.
        Dim strYsData As String = frm약수가등록.ysDataToString(ys.Code, True)

        ' MySQL REPLACE deletes a row with the same key and inserts a new one, so any column not
        ' listed here, such as ys_etc6, gets its default instead of keeping its old value. ys_etc5
        ' is always written empty, and ys_username takes userId.
        Dim strSQL = $"
REPLACE INTO hys( 
ys_code      , ys_hmcode    , ys_yakgu    , ys_sutakgu   , ys_yoyangno, 
ys_bunryu    , ys_danwi     , ys_dcode    , ys_haesu     , ys_ilto, 
ys_day       , ys_bucode    , ys_skcode   , ys_jungji    , ys_yewe, 
ys_gmcode    , ys_amp, ys_daycheck, ys_haesucheck, ys_yongbup, 
ys_jobang    , ys_chamgo    , ys_sungbun  , ys_username  , ys_minwg, 
ys_maxwg     , ys_addwg, ys_minilto, ys_addilto, ys_wechk, 
ys_spcode    , ys_hchk      , ys_notldrg  , ys_bigup     , ys_bohoon, 
ys_jinchal   , ys_maxilto, ys_notjumsu, ys_childilto1, ys_childilto2, 
ys_childilto3, ys_childilto4, ys_subchk   , ys_basis     , ys_etc1, 
ys_etc2      , ys_etc3, ys_etc4, ys_etc5, ys_etc7, ys_etc8, ys_etc9, 
ys_acctdept  , ys_acctmyung , ys_notacting, ys_etc14, ys_etc15, ys_etc16 
) VALUES ( 
'{Esc(ys.Code)}'           , '{Esc(ys.Hmcode)}'    , '{Esc(ys.Yakgu)}'   , '{Esc(ys.Sutakgu)}'   , '{Esc(ys.Yoyangno)}', 
'{Esc(ys.Bunryu)}'    , '{Esc(ys.Danwi)}'     , '{Esc(ys.Dcode)}'   , '{Esc(ys.Haesu)}'     , '{Esc(ys.Ilto)}', 
'{Esc(ys.Day)}'   , '{Esc(ys.Bucode)}'    , '{Esc(ys.Skcode)}'  , '{Esc(ys.Jungji)}'    , '{Esc(ys.Yewe)}', 
'{Esc(ys.Gmcode)}'    , '{Esc(ys.Amp)}'       , '{Esc(ys.Daycheck)}', '{Esc(ys.Haesucheck)}', '{Esc(ys.Yongbup)}', 
'{Esc(ys.Jobang)}'    , '{Esc(ys.Chamgo)}'    , '{Esc(ys.Sungbun)}' , '{Esc(userId)}'       , '{Esc(ys.Minwg)}', 
'{Esc(ys.Maxwg)}'     , '{Esc(ys.Addwg)}'     , '{Esc(ys.Minilto)}' , '{Esc(ys.Addilto)}'   , '{Esc(ys.Wechk)}', 
'{Esc(ys.Spcode)}'    , '{Esc(ys.Hchk)}'      , '{Esc(ys.Notldrg)}' , '{Esc(ys.Bigup)}'     , '{Esc(ys.Bohoon)}', 
'{Esc(ys.Jinchal)}'   , '{Esc(ys.Maxilto)}'   , '{Esc(ys.Notjumsu)}', '{Esc(ys.Childilto1)}', '{Esc(ys.Childilto2)}', 
'{Esc(ys.Childilto3)}', '{Esc(ys.Childilto4)}', '{Esc(ys.Subchk)}'  , '{Esc(ys.Basis)}'     , '{Esc(ys.Etc1)}', 
'{Esc(ys.Etc2)}'      , '{Esc(ys.Etc3)}'      , '{Esc(ys.Etc4)}'    , ''                       , '{Esc(ys.Etc7)}', '{Esc(ys.Etc8)}', '{Esc(ys.Etc9)}', 
'{Esc(ys.Acctdept)}'  , '{Esc(ys.Acctmyung)}' , '{Esc(ys.Notacting)}', '{Esc(ys.Etc14)}', '{Esc(ys.Etc15)}', '{Esc(ys.Etc16)}' ) "

        My_EXECUTE(myCon, strSQL, WSREC.DBDir)

        If strYsData <> frm약수가등록.ysDataToString(ys.Code, True) Then
            frm약수가등록.YsLogSave("U", userId, ys.Code, True)
        End If
        Return True
    End Function

    Public Shared Function IsJungjiCode(ysCode As String, ymd As String) As Boolean
        ' A blank or whitespace code returns False without querying.
        If String.IsNullOrWhiteSpace(ysCode) Then
            Return False
        End If

        Dim strSQL As String
        ' Matches only when ys_jungji is non-empty and compares as text at or before ymd; an empty
        ' ys_jungji never matches.
        strSQL = $"
SELECT 1 FROM hys
WHERE ys_code = '{Esc(ysCode)}'
AND (ys_jungji <> '' AND ys_jungji <= '{Esc(ymd)}') "
        Using rs = MyReader(myCon, strSQL, WSREC.DBDir)
            Return rs.Read()
        End Using
    End Function

    ''' <summary>
    ''' 삭제
    ''' </summary>
    ''' <remarks>requires AUTH(DELETE)</remarks>
    Friend Shared Sub Delete(ysCode As String, userId As String)
        ' Removes the hys row for the code regardless of any date.
        Dim strSQL = $"
DELETE FROM {table}
WHERE ys_code = '{Esc(ysCode)}'"
        My_EXECUTE(myCon, strSQL, WSREC.DBDir)
    End Sub
End Class
