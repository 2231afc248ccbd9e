' Code pickers reached through DllReflection("pelnodexSeek.dll", "clsSeek"): each lists its table filtered by text.
Public Class clsSeek
    Private Shared Function Like_(t As String) As String
        Return "%" & t & "%"
    End Function

    ''' <summary>Bundle (mc / hmc): code = "mc_code^mc_myung".</summary>
    Public Sub McSearch(w As Object, con As Object, yh As String, text As String, ByRef code As String)
        Dim tb = If(yh = "H", "hmc", "mc")
        Dim r = SeekDialog.Run("묶음 조회", text, Function(t) PQ($"SELECT mc_code AS 코드, mc_myung AS 명칭 FROM {tb} WHERE mc_code LIKE @p0 OR mc_myung LIKE @p0 ORDER BY mc_code", Like_(t)))
        If r IsNot Nothing Then code = r(0) & "^" & r(1)
    End Sub

    ''' <summary>Class code (br / hbr) of kind gubun: code = "gubun,code,name".</summary>
    Public Sub BrSearch(w As Object, con As Object, yh As String, ByRef code As String, gubun As String)
        Dim tb = If(yh = "H", "hbr", "br")
        Dim r = SeekDialog.Run("분류코드 조회", "", Function(t) PQ($"SELECT MID(br_code, 3) AS 코드, br_myung AS 명칭 FROM {tb} WHERE LEFT(br_code, 2) = @p0 AND (br_code LIKE @p1 OR br_myung LIKE @p1) ORDER BY br_code", gubun, Like_(t)))
        If r IsNot Nothing Then code = gubun & "," & r(0) & "," & r(1)
    End Sub

    ''' <summary>Site list entry (sitelist, sl_gubun default '0' makers): code = sl_code.</summary>
    Public Function SiteListSearch(w As Object, con As Object, yh As String, ByRef code As String, gubun As String, text As String) As Boolean
        If gubun = "" Then gubun = "0"
        Dim r = SeekDialog.Run("거래처 조회", text, Function(t) PQ("SELECT sl_code AS 코드, sl_site AS 명칭 FROM sitelist WHERE sl_gubun = @p0 AND (sl_code LIKE @p1 OR sl_site LIKE @p1) ORDER BY sl_code", gubun, Like_(t)))
        If r Is Nothing Then Return False
        code = r(0) & ""
        Return True
    End Function

    ''' <summary>Ingredient code (sung): code = sung_code; kosi is left as given.</summary>
    Public Sub SungSearch(w As Object, con As Object, ByRef code As String, ByRef kosi As Integer)
        Dim r = SeekDialog.Run("성분코드 조회", "", Function(t) PQ("SELECT sung_code AS 코드, sung_myung AS 명칭 FROM sung WHERE sung_code LIKE @p0 OR sung_myung LIKE @p0 ORDER BY sung_code", Like_(t)))
        If r IsNot Nothing Then code = r(0) & ""
    End Sub

    ''' <summary>Drug/fee code from yj (hyj for "H"); mode "항코드" keeps the items of section gubun (ys_hcode).</summary>
    Public Sub YsSearch(w As Object, con As Object, mode As String, gubun As String, ByRef code As String, Optional yh As String = "Y")
        Dim tb = If(yh = "H", "hyj", "yj")
        Dim hang = If(mode = "항코드" AndAlso gubun <> "", gubun, "")
        Dim r = SeekDialog.Run("약수가 조회", "", Function(t) PQ($"SELECT ys_code AS 코드, jk_ycode AS 전산코드, jk_kormyung AS 명칭, ys_jungji AS 정지 FROM {tb} WHERE (@p0 = '' OR ys_hcode = @p0) AND (ys_code LIKE @p1 OR jk_ycode LIKE @p1 OR jk_kormyung LIKE @p1) GROUP BY ys_code ORDER BY ys_code", hang, Like_(t)))
        If r IsNot Nothing Then code = r(0) & ""
    End Sub

    ''' <summary>Diagnosis (sk / hsk) valid on ymd starting with code; mode "완전코드" lists complete codes only.</summary>
    Public Sub SkSearch(w As Object, con As Object, yh As String, ByRef code As String, text As String, mode As String, ymd As String)
        Dim r = SkPick(If(yh = "H", "hsk", "sk"), Replace(code & "", ".", ""), mode = "완전코드", ymd)
        code = If(r Is Nothing, "", r(0) & "")
    End Sub

    ''' <summary>Replacement for a stopped diagnosis: a valid complete code of the same three-character group, "" when none is picked.</summary>
    Public Function skChangeCodeSeek(skCode As String, hanbang As Boolean) As String
        Dim r = SkPick(If(hanbang, "hsk", "sk"), Left(Replace(skCode & "", ".", ""), 3), True, Format(Now, "yyyyMMdd"))
        Return If(r Is Nothing, "", r(0) & "")
    End Function

    Private Shared Function SkPick(tb As String, code As String, complete As Boolean, ymd As String) As DataRow
        Return SeekDialog.Run("상병 조회", "", Function(t) PQ($"SELECT sk_code AS 코드, sk_kormyung AS 한글명, sk_engmyung AS 영문명 FROM {tb} a WHERE sk_code LIKE @p0 AND (sk_kormyung LIKE @p1 OR sk_code LIKE @p1) AND sk_ymd = (SELECT MAX(sk_ymd) FROM {tb} b WHERE b.sk_code = a.sk_code AND b.sk_ymd <= @p2) AND (sk_etc1 = '' OR sk_etc1 > @p2) AND (@p3 = '0' OR sk_imperfect <> '1') ORDER BY sk_code", code & "%", Like_(t), ymd, If(complete, "1", "0")))
    End Function

    ''' <summary>Postal code (post): post = pt_post, seq = pt_seq, juso = pt_myung, bunji = pt_apt.</summary>
    Public Sub PTSearch(w As Object, con As Object, mode As String, ByRef post As String, gubun As String, Optional ByRef seq As String = "", Optional ByRef juso As String = "", Optional ByRef bunji As String = "")
        Dim r = SeekDialog.Run("우편번호 조회", "", Function(t) PQ("SELECT * FROM post WHERE pt_post LIKE @p0 OR pt_myung LIKE @p0 ORDER BY pt_post", Like_(t)))
        If r Is Nothing Then Exit Sub
        post = r("pt_post") & ""
        If r.Table.Columns.Contains("pt_seq") Then seq = r("pt_seq") & ""
        juso = Trim(r("pt_myung") & "")
        bunji = Trim(r("pt_apt") & "")
    End Sub
End Class
