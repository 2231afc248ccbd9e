Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class SugaClassBaseRepository
    ''' <summary>
    ''' The Mclass condition is added only when Mclass is non-blank. Otherwise only Lclass is
    ''' matched.
    ''' </summary>
    Public Shared Function GetClassSeek(csb As SugaClassBasesModel) As SugaClassBasesModel

        Dim strSql As String =
            "SELECT * FROM sugaclassbases WHERE 1=1 "
        ' Appending an empty string turns a Nothing Lclass into "" before escaping, and the "WHERE
        ' 1=1" base lets each condition start with AND.
        strSql &= $"AND scb_lclass = '{MySqlHelper.EscapeString(csb.Lclass & "")}'"
        If Not String.IsNullOrWhiteSpace(csb.Mclass) Then
            strSql &= $"AND scb_mclass = '{MySqlHelper.EscapeString(csb.Mclass & "")}'"
        End If

        Return MyQueryOne(Of SugaClassBasesModel)(strSql, WSREC.DBDir)
    End Function


    ''' <summary>
    ''' Returns every column of all rows at one scb_gubun level, with gubun escaped and null-safe as
    ''' in GetClassSeek.
    ''' </summary>
    Public Shared Function GetSCBDataList(gubun As String) As List(Of SugaClassBasesModel)
        Return MyQuery(Of SugaClassBasesModel)(
            $"SELECT * FROM sugaclassbases WHERE scb_gubun = '{MySqlHelper.EscapeString(gubun & "")}'", WSREC.DBDir)
    End Function
    ''' <summary>
    ''' Filters only on scb_lclass, so rows of every gubun level sharing that large-class code come
    ''' back together.
    ''' </summary>
    Public Shared Function GetSCBData(code As String) As List(Of SugaClassBasesModel)

        Return MyQuery(Of SugaClassBasesModel)(
            $"SELECT * FROM sugaclassbases WHERE scb_lclass = '{MySqlHelper.EscapeString(code & "")}'", WSREC.DBDir)

    End Function

    ''' <summary>
    ''' Large classes come from scb_gubun '0' rows with only code and name read. Middle classes come
    ''' from '1' rows filtered by lclass.
    ''' </summary>
    Public Shared Function GetSCBLclassData() As List(Of SugaClassBasesModel)

        ' No ORDER BY is given, so the order of the large classes is not fixed by the query.
        Return MyQuery(Of SugaClassBasesModel)(
            "SELECT scb_lclass, scb_lclassname FROM sugaclassbases 
                           WHERE scb_gubun = '0'", WSREC.DBDir)

    End Function

    Public Shared Function GetSCBMclassData(lclass As String) As List(Of SugaClassBasesModel)

        Return MyQuery(Of SugaClassBasesModel)(
                $"SELECT * FROM sugaclassbases
                           WHERE scb_gubun = '1'
                           AND scb_lclass = '{MySqlHelper.EscapeString(lclass & "")}'", WSREC.DBDir)

    End Function

    ''' <summary>
    ''' Parameters are bound by name from the anonymous object, and rows are sorted by scb_sclass.
    ''' </summary>
    Public Shared Function Find(gubun As String, lclass As String) As List(Of pelnodexModels.Cs2002.SugaClassBases)
        Return DpQuery(Of pelnodexModels.Cs2002.SugaClassBases)(myCon,
            "SELECT * FROM sugaclassbases WHERE scb_gubun = @gubun AND scb_lclass = @lclass ORDER BY scb_sclass", New With {gubun, lclass}, WSREC.DBDir)
    End Function

    ''' <summary>
    ''' Only gubun '2' rows are searched, so a large- or middle-class row with the same scb_sclass
    ''' value is never returned.
    ''' </summary>
    Public Shared Function FindBySClass(sClass As String) As pelnodexModels.Cs2002.SugaClassBases
        Return DpQueryFirst(Of pelnodexModels.Cs2002.SugaClassBases)(myCon,
            "SELECT * FROM sugaclassbases WHERE scb_gubun = '2' AND scb_sclass = @sClass", New With {sClass}, WSREC.DBDir)
    End Function

    ''' <summary>
    ''' REPLACE INTO overwrites a row that collides on the table's key. IFNULL stores '' for a
    ''' Nothing MClass or MClassName, so a small class saved without a middle class gets '' rather
    ''' than NULL.
    ''' </summary>
    Public Shared Sub Save(m As pelnodexModels.Cs2002.SugaClassBases)
        DpExecute(myCon, "REPLACE INTO sugaclassbases (scb_gubun, scb_lclass, scb_lclassname, scb_mclass, scb_mclassname, scb_sclass, scb_sclassname) " &
            "VALUES (@Gubun, @LClass, @LClassName, IFNULL(@MClass, ''), IFNULL(@MClassName, ''), @SClass, @SClassName)", m, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Deletes only gubun '2' rows, leaving large- and middle-class rows untouched.
    ''' </summary>
    Public Shared Sub Delete(sClass As String)
        DpExecute(myCon, "DELETE FROM sugaclassbases WHERE scb_gubun = '2' AND scb_sclass = @sClass", New With {sClass}, WSREC.DBDir)
    End Sub

End Class
