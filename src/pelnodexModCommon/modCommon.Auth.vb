' Maker's common library: users, rights (usrauth), access logs (cs2002log.loginlog) and small look-ups.
Namespace Global.pelnodexModCommon
    Partial Public Module modCommon
        Public APPPATH As String = ""
        Public COMNAME As String = ""
        Public USERNAME As String = ""
        ''' <summary>The code a search screen hands back.</summary>
        Public RECODE As String = ""

        Private Function UserId(user As Object) As String
            If user Is Nothing Then Return ""
            Return Trim(user.ID & "")
        End Function

        ''' <summary>Whether the user holds right kind (R read, A add, U update, D delete, P print, S search) on the program:
        ''' usr.us_admin = 'Y', or the letter in usrauth.ua_auth. A refusal is told when showMsg.</summary>
        Public Function AuthChk(user As Object, prog As String, kind As String, Optional showMsg As Boolean = True) As Boolean
            Dim id = UserId(user)
            Dim ok = False
            If id <> "" Then
                Dim auth = DpQueryFirst(Of String)(myCon, "SELECT CONCAT(IF(us_admin = 'Y', '*', ''), IFNULL((SELECT ua_auth FROM usrauth WHERE ua_id = us_id AND ua_prog = @prog), '')) FROM usr WHERE us_id = @id", New With {id, prog}, WSREC.DBDir) & ""
                ok = auth.Contains("*") OrElse auth.ToUpper().Contains(UCase(kind))
            End If
            If Not ok AndAlso showMsg Then
                Dim what = RightName(UCase(kind))
                Msg($"[{prog}] {what} 권한이 없습니다.", MessageBoxButtons.OK, 1, "")
            End If
            Return ok
        End Function

        Private Function RightName(k As String) As String
            Return If(k = "A", "입력", If(k = "U", "수정", If(k = "D", "삭제", If(k = "P", "출력", If(k = "S", "조회", "사용")))))
        End Function

        ''' <summary>The read right of a screen: False (refused, told when showMsg) closes the way to it.</summary>
        Public Function authReadFromID(user As Object, prog As String, Optional showMsg As Boolean = True) As Boolean
            Return AuthChk(user, prog, "R", showMsg)
        End Function

        ''' <summary>Before a save: the update right when a row with these key values exists in table, else the add right.</summary>
        Public Function AuthInsertUpdate(user As Object, prog As String, table As String, keyCols As String(), keyVals As String()) As Boolean
            Dim where = String.Join(" AND ", keyCols.Select(Function(c, i) $"{c} = @k{i}"))
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand($"SELECT COUNT(*) FROM {table} WHERE {where}", myCon)
                UseDb(myCon, WSREC.DBDir)
                For i = 0 To keyCols.Length - 1
                    cmd.Parameters.AddWithValue("@k" & i, If(i < keyVals.Length, keyVals(i) & "", ""))
                Next
                Dim exists = CLng(cmd.ExecuteScalar()) > 0
                Return AuthChk(user, prog, If(exists, "U", "A"), True)
            End Using
        End Function

        ''' <summary>Logs the opening of a screen; returns the log number for LoginLogInsert_Out.</summary>
        Public Function LoginLogInsert(user As Object, prog As String) As Integer
            If COMNAME = "" Then ComNameSeek()
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO cs2002log.loginlog (ll_id, ll_prog, ll_com, ll_in) VALUES (@id, @prog, @com, NOW()); SELECT LAST_INSERT_ID();", myCon)
                UseDb(myCon, WSREC.DBDir)
                cmd.Parameters.AddWithValue("@id", UserId(user))
                cmd.Parameters.AddWithValue("@prog", prog)
                cmd.Parameters.AddWithValue("@com", COMNAME)
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Function

        ''' <summary>Stamps the closing time on the log row of LoginLogInsert.</summary>
        Public Sub LoginLogInsert_Out(logAuto As Integer, Optional user As Object = Nothing, Optional prog As String = "")
            If logAuto <= 0 Then Return
            DpExecute(myCon, "UPDATE cs2002log.loginlog SET ll_out = NOW() WHERE ll_auto = @logAuto", New With {logAuto}, WSREC.DBDir)
        End Sub

        ''' <summary>Sets COMNAME to this computer's name.</summary>
        Public Sub ComNameSeek()
            COMNAME = Environment.MachineName
        End Sub

        Public Function userNameSeek(id As String) As String
            Return DpQueryFirst(Of String)(myCon, "SELECT us_name FROM usr WHERE us_id = @id", New With {id}, WSREC.DBDir) & ""
        End Function

        ''' <summary>The name of room (doctor_code) jinchal valid on ymd.</summary>
        Public Function jinchalMyungSeek(jinchal As String, ymd As String, Optional def As String = "") As String
            Dim m = DoctorData.GetModel("doctor_myung", DoctorData.GetWhereSql_InDoctor(ymd, jinchal)).myung
            Return If(Trim(m & "") = "", def, m)
        End Function

        ''' <summary>The resident number of the patient with this chart.</summary>
        Public Function wjJuminSeek(chart As String, Optional def As String = "") As String
            Dim j = DpQueryFirst(Of String)(myCon, "SELECT wj_jumin FROM wj WHERE wj_chart = @chart", New With {chart}, WSREC.DBDir) & ""
            Return If(j = "", def, j)
        End Function

        ' Non-covered service report codes: report kind, field (1-7) and category (1-4).
        Private ReadOnly NhicExGubun As String() = {"0 미보고", "1 보고항목"}
        Private ReadOnly NhicSubject As String() = {"1 검사", "2 영상진단", "3 처치및수술", "4 재활및물리치료", "5 정신요법", "6 한방", "7 기타"}
        Private ReadOnly NhicGubun As String() = {"1 행위", "2 치료재료", "3 약제", "4 제증명수수료"}

        Private Function NhicName(list As String(), code As String) As String
            Dim hit = list.FirstOrDefault(Function(s) s.StartsWith(Trim(code) & " "))
            Return If(hit Is Nothing OrElse Trim(code) = "", "", hit.Substring(hit.IndexOf(" "c) + 1))
        End Function

        Private Sub NhicFill(cmb As Object, list As String())
            Dim items = ComboItems(cmb)
            items.Clear()
            For Each s In list
                items.Add(s)
            Next
        End Sub

        Public Function nhicExGubunNameSeek(code As String) As String
            Return NhicName(NhicExGubun, code)
        End Function
        Public Function nhicSubjectNameSeek(code As String) As String
            Return NhicName(NhicSubject, code)
        End Function
        Public Function nhicGubunNameSeek(code As String) As String
            Return NhicName(NhicGubun, code)
        End Function
        Public Sub nhicExGubunComboSet(cmb As Object)
            NhicFill(cmb, NhicExGubun)
        End Sub
        Public Sub nhicSubjectComboSet(cmb As Object)
            NhicFill(cmb, NhicSubject)
        End Sub
        Public Sub nhicGubunComboSet(cmb As Object)
            NhicFill(cmb, NhicGubun)
        End Sub
    End Module
End Namespace
