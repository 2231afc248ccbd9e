' Updates ys columns for one ys_code and checks ys rows. Instance methods use the _id and
' _logGubun given to the constructor and log each update through frm약수가등록.YsLogSave. The Shared
' methods use bound parameters through DpQueryFirst or DpExecute and write no log.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class YsRepository
    ''' <summary>
    ''' _id goes to every instance log call; _logGubun goes only to the one in UpdateEtcs.
    ''' </summary>
    Private ReadOnly _id As String
    Private ReadOnly _logGubun As String

    ''' <summary>
    ''' fieldName becomes the column name as given, so the wrappers below pass fixed names; the log
    ''' uses the literal kind "C".
    ''' </summary>
    Private Sub UpdateBase(ysCode As String, fieldName As String, value As String)

        Dim strSql As String =
            $"
UPDATE ys SET 
  {fieldName} = '{MySqlHelper.EscapeString(value & "")}' 
WHERE ys_code = '{MySqlHelper.EscapeString(ysCode & "")}' "

        My_EXECUTE(myCon, strSql, WSREC.DBDir)
        frm약수가등록.YsLogSave("C", _id, ysCode, False)

    End Sub

    Public Shared Function IsJungjiCode(ysCode As String, ymd As String) As Boolean
        ' Blank or whitespace codes return False without a query.
        If String.IsNullOrWhiteSpace(ysCode) Then Return False

        Dim sql As String =
            "
SELECT 1 FROM ys
WHERE ys_code = @YsCode
AND (ys_jungji <> '' AND ys_jungji <= @ymd ) "

        ' True when ys_jungji is non-empty and compares at or below ymd.
        Return DpQueryFirst(Of Boolean)(myCon, sql, New With {.ysCode = ysCode, .ymd = ymd}, "cs2002")

    End Function
    Public Shared Function IsExist(ysCode As String) As Boolean

        ' Matches only rows whose ys_hmcode is one of the three listed values.
        Dim sql As String =
            "
SELECT 1 FROM ys 
WHERE ys_code = @YsCode  
AND ys_hmcode IN ('0390', '0490', '0491')"

        Return DpQueryFirst(Of Boolean)(myCon, sql, New With {.ysCode = ysCode}, "cs2002")

    End Function

    Sub New(id As String, logGubun As String)
        _id = id
        _logGubun = logGubun
    End Sub
    Sub UpdateGmCode(ysCode As String, siteCode As String)
        UpdateBase(ysCode, "ys_gmcode", siteCode)
    End Sub

    Sub UpdateDanwi(ysCode As String, danwi As String)
        UpdateBase(ysCode, "ys_danwi", danwi)
    End Sub

    Friend Overloads Sub UpdateEtc3(ysCode As String, etc3 As String)
        UpdateBase(ysCode, "ys_etc3", etc3)
    End Sub
    Sub UpdateEtcs(ysCode As String, danwi As String, bunryu As String, sungbun As String, etc3 As String)
        Dim strSql As String =
            $"
UPDATE ys SET 
  ys_danwi = '{MySqlHelper.EscapeString(danwi & "")}'
, ys_bunryu  = '{MySqlHelper.EscapeString(bunryu & "")}'
, ys_sungbun = '{MySqlHelper.EscapeString(sungbun & "")}'
, ys_etc3 = '{MySqlHelper.EscapeString(etc3 & "")}' 
WHERE ys_code = '{MySqlHelper.EscapeString(ysCode & "")}' "

        My_EXECUTE(myCon, strSql, WSREC.DBDir)
        ' Logs with _logGubun instead of UpdateBase's fixed kind.
        frm약수가등록.YsLogSave(_logGubun, _id, ysCode, False)

    End Sub

    ''' <summary>
    ''' Unlike UpdateEtc3, this writes ys_etc3 through bound parameters and records no log.
    ''' </summary>
    Overloads Shared Sub UpdateYfEtc3(ysCode As String, yfEtc3 As String)
        Dim sql As String =
            "
UPDATE ys SET
ys_etc3 = @yfEtc3
WHERE ys_code = @ysCode
"
        DpExecute(myCon, sql, New With {.yfEtc3 = yfEtc3, .ysCode = ysCode}, "cs2002")
    End Sub

End Class
