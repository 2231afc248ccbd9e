''' <summary>
''' Computes quarter date windows and collects rows from monthly tables within them. quarterSymdSeek
''' and quarterEymdSeek give yyyymmdd bounds that run from the 15th of one month to the 14th of a
''' later month. jrTableUnion and jsTableUnion turn such a range into a UNION ALL over each existing
''' monthly jr or js table. The DataSetSetting functions run that SQL and add the result to a
''' DataSet as "jr" or "js" with composite primary keys. jsExist then searches the in-memory "js"
''' table, so jsDataSetSetting must run first, while ibwonTermSeek separately narrows a range to the
''' stays found in ich.
''' </summary>
Module modGradeCalculate
    ''' <summary>
    ''' Start of a window, always on the 15th. A monthIndex of 0 or 1 means the first month, and any
    ''' value other than 2 or 3 is treated the same way. Quarter "2" gives Year &amp; "0315", and
    ''' monthIndex 2 gives "0415". Quarter "1" with the first month rolls back a year: Year "2024"
    ''' gives "20231215".
    ''' </summary>
    Public Function quarterSymdSeek(Year As String, Quarter As String, Optional monthIndex As Integer = 0) As String
        Dim stemp As String
        Dim monthTkInt As Integer


        If monthIndex = 0 Then monthIndex = 1

        Select Case Quarter
            Case "1" : monthTkInt = 0
                Select Case monthIndex
                    Case 2, 3 : stemp = Year & Format(monthTkInt + monthIndex - 1, "00") & "15"
                    Case Else : stemp = Format(Val(Year) - 1, "0000") & "1215"
                End Select
            Case Else : monthTkInt = CInt((Val(Quarter) - 1) * 3)
                Select Case monthIndex
                    Case 2, 3 : stemp = Year & Format(monthTkInt + monthIndex - 1, "00") & "15"
                    Case Else : stemp = Year & Format(monthTkInt, "00") & "15"
                End Select
        End Select

        Return stemp
    End Function
    ''' <summary>
    ''' The month is (Quarter-1)*3 + monthIndex, where monthIndex defaults to 3, and the day is
    ''' always the 14th. Quarter "2" gives Year &amp; "0614", which pairs with "0315" from
    ''' quarterSymdSeek. Quarter "1" with monthIndex 1 gives "0114", which closes the window that
    ''' opened on the previous year's "1215".
    ''' </summary>
    Public Function quarterEymdSeek(Year As String, Quarter As String, Optional monthIndex As Integer = 0) As String
        If monthIndex = 0 Then monthIndex = 3
        Dim monthTkInt = CInt((Val(Quarter) - 1) * 3)

        Return Year & Format(monthTkInt + monthIndex, "00") & "14"
    End Function

    ''' <summary>
    ''' Rows are keyed on chart, weibgu, jinchal, chojae, ymd and yuhyung. ADO.NET refuses the key
    ''' if any fetched rows repeat it, and Tables.Add throws if odS already holds a "jr" table.
    ''' </summary>
    Public Function jrDataSetSetting(ByVal odS As DataSet, Saup As String, Symd As String, Eymd As String) As DataSet
        Dim oDT As DataTable = Nothing
        Dim osql As String = jrTableUnion(Saup, Symd, Eymd)
        oDT = modCommon.My_SELECT(modCommon.myCon, osql, modCommon.WSREC.DBDir)
        oDT.TableName = "jr"
        oDT.PrimaryKey = {oDT.Columns("jr_chart"), oDT.Columns("jr_weibgu"), oDT.Columns("jr_jinchal"), oDT.Columns("jr_chojae"), oDT.Columns("jr_ymd"), oDT.Columns("jr_yuhyung")}
        odS.Tables.Add(oDT)
        Return odS

    End Function
    ''' <summary>
    ''' tHanbang switches both the database name passed to TableExist and the schema prefix used in
    ''' the SQL.
    ''' </summary>
    Public Function jrTableUnion(ByVal Saup As String, ByVal Symd As String, ByVal Eymd As String, Optional tHanbang As Boolean = False) As String

        Dim tdir As String = If(tHanbang, modCommon.WSREC.MisDir & Saup, modCommon.WSREC.JinryoDir & Saup)
        Dim tdb As String = If(tHanbang, "hjinryo", "jinryo")
        Dim Tym As String
        Dim Tyy As Integer
        Dim Tmm As Integer
        Dim jrTables As String
        Dim SQLF As String = ""
        Dim tempStr As String

        ' Walks the months as yyyymm strings. String comparison works here because both sides have
        ' six digits. For Symd "20231215" and Eymd "20240314" the loop visits 202312, 202401,
        ' 202402 and 202403.
        Tym = Left(Symd, 6)
        While Trim(Tym) <= Left(Eymd, 6)
            Tyy = Val(Left(Tym, 4))
            Tmm = Val(Mid(Tym, 5, 2))
            jrTables = "jr" & Tym
            ' Months without a table are skipped, and if no month has one the function returns an
            ' empty string.
            If modCommon.TableExist(modCommon.myCon, tdb, tdir, jrTables) = True Then

                ' Every month's fragment applies the full Symd–Eymd day filter, which trims the
                ' first and last months to the exact days.
                tempStr = " ( SELECT jr_auto, jr_saup, jr_weibgu, jr_chart, jr_yuhyung, jr_jinchal, jr_ymd, jr_chojae FROM " & tdir & "." & jrTables & "  "
                tempStr = tempStr & " WHERE jr_saup = '" & Saup & "' "
                tempStr = tempStr & " AND jr_yuhyung IN ( '04', '05' ) "
                tempStr = tempStr & " AND jr_ymd >= '" & Symd & "' "
                tempStr = tempStr & " AND jr_ymd <= '" & Eymd & "' "
                tempStr = tempStr & " AND jr_kwamok = '03' "
                tempStr = tempStr & " AND jr_dc <> '1' "
                tempStr = tempStr & " ) "

                ' The first fragment gets a leading line break, and every later fragment is joined
                ' with UNION ALL.
                SQLF = SQLF & If(Trim(SQLF) <> "", " UNION ALL ", Chr(10) & " ") & tempStr
            End If

            ' December rolls over to January of the next year, so 202312 is followed by 202401.
            Tmm = Tmm + 1
            If Tmm > 12 Then
                Tmm = 1
                Tyy = Tyy + 1
            End If
            Tym = Format(Tyy, "0000") & Format(Tmm, "00")
        End While

        Return SQLF

    End Function
    ''' <summary>
    ''' Works like jrDataSetSetting but uses an eight-column key that also includes js_dup, js_saup
    ''' and js_jrauto.
    ''' </summary>
    Public Function jsDataSetSetting(ByVal odS As DataSet, Saup As String, Symd As String, Eymd As String) As DataSet
        Dim oDT As DataTable = Nothing
        Dim osql As String = jsTableUnion(Saup, Symd, Eymd)
        oDT = modCommon.My_SELECT(modCommon.myCon, osql, modCommon.WSREC.DBDir)
        oDT.TableName = "js"
        oDT.PrimaryKey = {oDT.Columns("js_weibgu"), oDT.Columns("js_chart"), oDT.Columns("js_yuhyung"), oDT.Columns("js_ymd"), oDT.Columns("js_dup"), oDT.Columns("js_jinchal"), oDT.Columns("js_saup"), oDT.Columns("js_jrauto")}
        odS.Tables.Add(oDT)
        Return odS

    End Function
    Public Function jsTableUnion(ByVal Saup As String, ByVal Symd As String, ByVal Eymd As String, Optional tHanbang As Boolean = False) As String

        Dim tdir As String = If(tHanbang, modCommon.WSREC.MisDir & Saup, modCommon.WSREC.JinryoDir & Saup)
        Dim tdb As String = If(tHanbang, "hjinryo", "jinryo")
        Dim Tym As String
        Dim Tyy As Integer
        Dim Tmm As Integer
        Dim jsTables As String
        Dim SQLF As String = ""
        Dim tempStr As String

        Tym = Left(Symd, 6)
        While Trim(Tym) <= Left(Eymd, 6)
            Tyy = Val(Left(Tym, 4))
            Tmm = Val(Mid(Tym, 5, 2))
            jsTables = "js" & Tym
            If modCommon.TableExist(modCommon.myCon, tdb, tdir, jsTables) = True Then

                ' Keeps only rows whose js_skcode starts with a code from F00 to F99, or with G40
                ' or G41.
                tempStr = "
                  ( SELECT js_jrauto, js_saup, js_weibgu, js_chart, js_yuhyung, js_jinchal, js_ymd, js_dup, js_skcode FROM " & tdir & "." & jsTables & " 
                  WHERE js_saup = '" & Saup & "'
                  AND js_yuhyung IN ( '04', '05' ) 
                  AND js_ymd >= '" & Symd & "'
                  And js_ymd <= '" & Eymd & "'
                  AND ( (LEFT(js_skcode, 3) >= 'F00' AND LEFT(js_skcode, 3) <= 'F99')
                  OR LEFT(js_skcode, 3) = 'G40' OR LEFT(js_skcode, 3) = 'G41' )
                  ) "

                SQLF = SQLF & If(Trim(SQLF) <> "", " UNION ALL ", " ") & tempStr
            End If

            Tmm = Tmm + 1
            If Tmm > 12 Then
                Tmm = 1
                Tyy = Tyy + 1
            End If
            Tym = Format(Tyy, "0000") & Format(Tmm, "00")
        End While

        Return SQLF

    End Function
    ''' <summary>
    ''' Searches the in-memory "js" table built by jsDataSetSetting and returns True if any row
    ''' matches. Saup only selects the setup flags and is not part of the filter. The jinchal
    ''' condition is added only when Weibgu is "2" and kSetup10 is "M" or kSetup28 is "Y". A blank
    ''' Eymd requires js_ymd to equal Ymd; otherwise the range is inclusive.
    ''' </summary>
    Public Function jsExist(ByVal jinryoDS As DataSet, ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, Optional Eymd As String = "") As Boolean
        Dim oDT As DataTable = jinryoDS.Tables("js")
        Dim tstr As String

        tstr = "      js_weibgu = '" & Weibgu & "' "
        tstr = tstr & " AND js_chart = '" & Chart & "' "
        tstr = tstr & " AND js_yuhyung = '" & Yuhyung & "' "
        If Trim(Weibgu) = "2" And (UCase(WKSREC(Saup).kSetup10) = "M" Or UCase(WKSREC(Saup).kSetup28) = "Y") Then tstr = tstr & " AND js_jinchal = '" & Jinchal & "' "
        If Trim(Eymd) <> "" Then
            tstr = tstr & " AND js_ymd >= '" & Ymd & "' "
            tstr = tstr & " AND js_ymd <= '" & Eymd & "' "
        Else
            tstr = tstr & " AND js_ymd = '" & Ymd & "' "
        End If

        If oDT.Select(tstr).Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Symd and Eymd are outputs. The query takes the earliest start and the latest end of ich
    ''' stays that overlap sSymd–sEymd, and a stay with a blank end date counts as ending on sEymd.
    ''' </summary>
    Public Sub ibwonTermSeek(ByVal Saup As String, ByVal sSymd As String, ByVal sEymd As String, ByRef Symd As String, ByRef Eymd As String)
        Dim orec As DataTable
        Dim tstr As String

        tstr = $"
                SELECT MIN(ch_startymd) AS startymd, MAX(CASE WHEN ch_endymd = '' THEN '{sEymd}' ELSE ch_endymd END) AS endymd FROM ich
                WHERE ch_saup = '{Saup}'
                AND ch_jabo < '1' 
                AND ch_yuhyung IN ( '04', '05' ) 
                AND ch_kwamok = '03' 
                AND ch_startymd <= '{sEymd}' 
                AND (ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '{sSymd}' ) ) "

        orec = modCommon.My_SELECT(modCommon.myCon, tstr, modCommon.WSREC.DBDir)
        ' An aggregate with no matching rows still returns one row of nulls. Appending "" turns
        ' those nulls into blanks, so the fallbacks below restore sSymd and sEymd.
        If orec.Rows.Count > 0 Then
            Symd = Trim(orec.Rows(0)("startymd") & "")
            Eymd = Trim(orec.Rows(0)("endymd") & "")
        End If
        orec.Dispose()
        orec = Nothing
        If Trim(Symd) = "" Then Symd = sSymd
        If Trim(Eymd) = "" Then Eymd = sEymd
    End Sub

End Module
