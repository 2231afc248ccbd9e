Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModels.Cs2002

Public Class DoctorRepository
    ''' <summary>
    ''' Returns each distinct doctor_saup value once, in the database's sort order; an empty table
    ''' gives an empty list.
    ''' </summary>
    Public Shared Function GetSaups() As List(Of String)
        Dim res As New List(Of String)

        Dim strSQL = "SELECT DISTINCT doctor_saup FROM doctor ORDER BY doctor_saup"
        ' Using disposes the reader when the loop ends or when a read throws.
        Using Rs = MyReader(myCon, strSQL, WSREC.DBDir)
            Do While Rs.Read()
                res.Add(CStr(Rs("doctor_saup")))
            Loop
        End Using
        Return res
    End Function

    ''' <summary>
    ''' Writes a doctor by its key (Code, Ymd). It inserts when no row exists and updates otherwise.
    ''' When IsEqual finds no difference from the stored row, it skips both the write and its log.
    ''' </summary>
    Public Shared Sub Save(doctor As Doctor)
        If Exsits(doctor.Code, doctor.Ymd) Then
            ' Find fetches the stored row for the same key, so the incoming values can be compared
            ' before anything is written.
            Dim prevDoctor = Find(doctor.Code, doctor.Ymd)
            ' User is not among the fields IsEqual compares, so a save that differs only in User
            ' writes nothing and logs nothing.
            If IsEqual(prevDoctor, doctor) Then
                Return '변한 내용이 없으면 수정 안함 
            End If
            Update(doctor)
        Else
            Insert(doctor)
        End If
    End Sub

    Public Shared Sub Insert(doctor As Doctor)
        Dim strSQL = "
INSERT INTO doctor(
doctor_code, doctor_ymd, doctor_saup, doctor_jungji, doctor_myung,
doctor_name, doctor_meonheo, doctor_kwamok, doctor_jong, doctor_jinryogye,
doctor_tel, doctor_hptel, doctor_email, doctor_post, doctor_bunji,
doctor_university, doctor_hakbun, doctor_drugkey, doctor_drugenckey, doctor_etc1,
doctor_etc2, doctor_etc3, doctor_user, doctor_sign, doctor_etc4,
doctor_etc5, doctor_etc6, doctor_kind, doctor_skwamok, doctor_etc7,
doctor_etc8, doctor_etc9, doctor_etc10, doctor_etc14, doctor_bubcode,
doctor_jik, doctor_gumjin
) VALUES (
@Code, @Ymd ,@Saup ,@Jungji ,@Myung,
@Name, @Meonheo ,@Kwamok ,@Jong ,@Jinryogye,
@Tel, @HpTel ,@Email ,@Post ,@Bunji,
@University, @Hakbun ,@Drugkey ,@Drugenckey, @Etc1,
@Etc2,@Etc3 , @User ,@Sign , @Etc4,
@Etc5,@Etc6 , @Kind ,@Skwamok ,@Etc7,
@Etc8,@Etc9 , @Etc10 ,@Etc14, @Bubcode,
@Jik ,@Gumjin
)
"
        DpExecute(myCon, strSQL, doctor, "cs2002")
        ' The log receives a WHERE fragment for the new row's key. Esc escapes the values because
        ' they are embedded as text rather than bound as parameters.
        CsLog.Save(WSREC.DBDir, "doctor", SaveLogKind.Insert, doctor.User, $"AND doctor_code = '{Esc(doctor.Code)}' AND doctor_ymd = '{Esc(doctor.Ymd)}'")
    End Sub

    Public Shared Sub Update(doctor As Doctor)
        ' Overwrites every listed column of the row matching Code and Ymd. Ymd appears in both SET
        ' and WHERE with the same value, so the row's date never changes here.
        Dim strSQL = "
UPDATE doctor SET
  doctor_ymd = @Ymd,
  doctor_saup = @Saup,
  doctor_jungji = @Jungji,
  doctor_myung = @Myung,
  doctor_name = @Name,
  doctor_meonheo = @Meonheo,
  doctor_kwamok = @Kwamok,
  doctor_jong = @Jong,
  doctor_jinryogye = @Jinryogye,
  doctor_tel = @Tel,
  doctor_hptel = @HpTel,
  doctor_email = @Email,
  doctor_post = @Post,
  doctor_bunji = @Bunji,
  doctor_university = @University,
  doctor_hakbun = @Hakbun,
  doctor_drugkey = @Drugkey,
  doctor_drugenckey = @Drugenckey,
  doctor_etc1 = @Etc1,
  doctor_etc2 = @Etc2,
  doctor_etc3 = @Etc3,
  doctor_etc4 = @Etc4,
  doctor_etc5 = @Etc5,
  doctor_etc6 = @Etc6,
  doctor_etc7 = @Etc7,
  doctor_etc8 = @Etc8,
  doctor_etc9 = @Etc9,
  doctor_etc10 = @Etc10,
  doctor_etc14 = @Etc14,
  doctor_user = @User,
  doctor_sign = @Sign,
  doctor_kind = @Kind,
  doctor_skwamok = @Skwamok,
  doctor_bubcode = @Bubcode,
  doctor_jik = @Jik,
  doctor_gumjin = @Gumjin
WHERE doctor_code = @Code
AND doctor_ymd = @Ymd "
        DpExecute(myCon, strSQL, doctor, "cs2002")
        CsLog.Save(WSREC.DBDir, "doctor", SaveLogKind.Update, doctor.User, $"AND doctor_code = '{Esc(doctor.Code)}' AND doctor_ymd = '{Esc(doctor.Ymd)}'")
    End Sub

    Public Shared Sub Delete(code As String, ymd As String, userId As String)
        ' The log is written first, so the row its condition names is still in the table when
        ' CsLog.Save runs.
        CsLog.Save(WSREC.DBDir, "doctor", SaveLogKind.Delete, userId, $"AND doctor_code = '{Esc(code)}' AND doctor_ymd = '{Esc(ymd)}'")
        Dim strSQL = "DELETE FROM doctor WHERE doctor_code = @Code AND doctor_ymd = @Ymd"
        DpExecute(myCon, strSQL, New With {.code = code, .ymd = ymd}, "cs2002")
    End Sub

    Public Shared Function FindByCode(code As String, ymd As String) As List(Of Doctor)
        ' With a blank or whitespace ymd the date filter is left off, and every row of the code
        ' comes back with the newest doctor_ymd first; otherwise only rows of that date match.
        Dim strSQL = "
            SELECT * FROM doctor 
            WHERE doctor_code = @code "
        If Not String.IsNullOrWhiteSpace(ymd) Then
            strSQL += "AND doctor_ymd = @ymd "
        End If
        strSQL += "ORDER BY doctor_ymd DESC"

        ' The anonymous object always carries ymd. When the date filter was skipped, the statement
        ' has no @ymd for it to bind.
        Return DpQuery(Of Doctor)(myCon, strSQL, New With {.code = code, .ymd = ymd}, "cs2002")
    End Function

    Public Shared Function Find(code As String, ymd As String) As Doctor
        ' Same query as FindByCode, but only the first row is kept, so a blank ymd yields the
        ' code's row with the latest doctor_ymd.
        Dim strSQL = "
            SELECT * FROM doctor 
            WHERE doctor_code = @code "
        If Not String.IsNullOrWhiteSpace(ymd) Then
            strSQL += "AND doctor_ymd = @ymd "
        End If
        strSQL += "ORDER BY doctor_ymd DESC"

        Return DpQueryFirst(Of Doctor)(myCon, strSQL, New With {.code = code, .ymd = ymd}, "cs2002")
    End Function

    Public Shared Function Exsits(code As String, ymd As String) As Boolean
        ' SELECT 1 is read as a Boolean through DpQueryFirst. With a blank ymd, any row of the
        ' code counts.
        Dim strSQL = "
            SELECT 1 FROM doctor 
            WHERE doctor_code = @code "
        If Not String.IsNullOrWhiteSpace(ymd) Then
            strSQL += "AND doctor_ymd = @ymd "
        End If
        strSQL += "ORDER BY doctor_ymd DESC"

        Return DpQueryFirst(Of Boolean)(myCon, strSQL, New With {.code = code, .ymd = ymd}, "cs2002")
    End Function

    ''' <summary>
    ''' Compares a stored doctor with an incoming one field by field; the first difference returns
    ''' False. A Nothing other is never equal.
    ''' </summary>
    Private Shared Function IsEqual(prev As Doctor, other As Doctor) As Boolean
        If other Is Nothing Then Return False

        ' For String fields, VB's <> treats Nothing and "" as equal, so a field going from Nothing
        ' to empty text counts as unchanged.
        If prev.Code <> other.Code Then Return False
        If prev.Ymd <> other.Ymd Then Return False
        If prev.Saup <> other.Saup Then Return False
        If prev.Jungji <> other.Jungji Then Return False
        If prev.Myung <> other.Myung Then Return False
        If prev.Name <> other.Name Then Return False
        If prev.Meonheo <> other.Meonheo Then Return False

        If prev.Kwamok <> other.Kwamok Then Return False
        If prev.Jong <> other.Jong Then Return False
        If prev.Jinryogye <> other.Jinryogye Then Return False
        If prev.Tel <> other.Tel Then Return False
        If prev.HpTel <> other.HpTel Then Return False
        If prev.Email <> other.Email Then Return False
        If prev.Post <> other.Post Then Return False
        If prev.Bunji <> other.Bunji Then Return False
        If prev.University <> other.University Then Return False
        If prev.Hakbun <> other.Hakbun Then Return False
        If prev.Drugkey <> other.Drugkey Then Return False
        If prev.Drugenckey <> other.Drugenckey Then Return False

        ' Sign is compared element by element. The two null checks come first, so SequenceEqual is
        ' only reached with both sides non-null, and two Nothing values pass as equal.
        If prev.Sign Is Nothing AndAlso other.Sign IsNot Nothing Then Return False
        If prev.Sign IsNot Nothing AndAlso other.Sign Is Nothing Then Return False
        If prev.Sign IsNot Nothing AndAlso prev.Sign.SequenceEqual(other.Sign) = False Then Return False

        ' Jik follows the same null-then-SequenceEqual pattern as Sign.
        If prev.Jik IsNot Nothing AndAlso other.Jik Is Nothing Then Return False
        If prev.Jik Is Nothing AndAlso other.Jik IsNot Nothing Then Return False
        If prev.Jik IsNot Nothing AndAlso prev.Jik.SequenceEqual(other.Jik) = False Then Return False

        If prev.Kind <> other.Kind Then Return False
        If prev.Skwamok <> other.Skwamok Then Return False
        If prev.Bubcode <> other.Bubcode Then Return False

        If prev.Etc1 <> other.Etc1 Then Return False
        If prev.Etc2 <> other.Etc2 Then Return False
        If prev.Etc3 <> other.Etc3 Then Return False
        If prev.Etc4 <> other.Etc4 Then Return False
        If prev.Etc5 <> other.Etc5 Then Return False
        If prev.Etc6 <> other.Etc6 Then Return False
        If prev.Etc7 <> other.Etc7 Then Return False
        If prev.Etc8 <> other.Etc8 Then Return False
        If prev.Etc9 <> other.Etc9 Then Return False
        If prev.Etc10 <> other.Etc10 Then Return False
        If prev.Etc14 <> other.Etc14 Then Return False

        If prev.Gumjin <> other.Gumjin Then Return False

        Return True
    End Function
End Class
