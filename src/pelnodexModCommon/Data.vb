' Maker's common library: table readers (XData.GetList / GetModel) returning the models of Models.vb.
Namespace Global.pelnodexModCommon
    Partial Public Module modCommon
        ''' <summary>SELECT fields FROM table WHERE 1 = 1 where (where starts with AND, may end with ORDER BY).</summary>
        Friend Function GetRows(Of T)(table As String, fields As String, where As String) As List(Of T)
            ' The where text goes in right after "WHERE 1 = 1", so it must be empty (giving every
            ' row) or begin with " AND", and it may end with ORDER BY. No parameters are passed
            ' (Nothing), so any values must already sit inside the text. Example: table "doctor",
            ' fields "doctor_myung" and where " AND doctor_code = '01'" give SELECT doctor_myung
            ' FROM doctor WHERE 1 = 1 AND doctor_code = '01'.
            Return DpQuery(Of T)(myCon, $"SELECT {fields} FROM {table} WHERE 1 = 1 {where}", Nothing, WSREC.DBDir)
        End Function

        ''' <summary>
        ''' Returns the first row of GetRows, or a new empty T when nothing matches. Callers
        ''' therefore never get Nothing and must test a field to tell a miss from a hit, as
        ''' McModel.hasData does with code.
        ''' </summary>
        Friend Function GetFirst(Of T As New)(table As String, fields As String, where As String) As T
            ' LIMIT 1 is appended after the caller's text, so an ORDER BY at the end of where
            ' decides which row is first, and where must not carry its own LIMIT.
            Dim l = GetRows(Of T)(table, fields, where & " LIMIT 1")
            Return If(l.Count > 0, l(0), New T)
        End Function
    End Module

    Public Class SkData
        Public Shared Function GetList(table As String, fields As String, where As String) As List(Of SkModel)
            ' The table name comes from the caller here, unlike the other readers, which fix their
            ' own table.
            Return GetRows(Of SkModel)(table, fields, where)
        End Function
        Public Shared Function GetModel(table As String, fields As String, where As String) As SkModel
            Return GetFirst(Of SkModel)(table, fields, where)
        End Function
    End Class

    Public Class SkNamesData
        Public Shared Function GetList(fields As String, where As String) As List(Of SkNamesModel)
            Return GetRows(Of SkNamesModel)("sknames", fields, where)
        End Function
        ''' <summary>Names valid on ymd whose Korean name contains kormyung.</summary>
        Public Shared Function GetList_Search(ymd As String, kormyung As String, fields As String) As List(Of SkNamesModel)
            ' Unlike the other readers, ymd and kormyung go in as the parameters @ymd and
            ' @kormyung. The match is on a substring, so "kim" finds any name containing it, and
            ' an empty kormyung matches every name. Rows come ordered by code and then by newest
            ' ymd first, so the first row of each code is its name valid on ymd.
            Return DpQuery(Of SkNamesModel)(myCon, $"SELECT {fields} FROM sknames WHERE skn_ymd <= @ymd AND skn_kormyung LIKE CONCAT('%', @kormyung, '%') ORDER BY skn_code, skn_ymd DESC", New With {ymd, kormyung}, WSREC.DBDir)
        End Function
    End Class

    Public Class YsData
        Public Shared Function GetList(fields As String, where As String, Optional hanbang As Boolean = False) As List(Of YsModel)
            ' With hanbang True the "h" table (hys) is read instead of ys, and the same YsModel
            ' takes the rows of both.
            Return GetRows(Of YsModel)(If(hanbang, "hys", "ys"), fields, where)
        End Function
    End Class

    Public Class JkData
        Public Shared Function GetList(fields As String, where As String, Optional hanbang As Boolean = False) As List(Of JkModel)
            Return GetRows(Of JkModel)(If(hanbang, "hjk", "jk"), fields, where)
        End Function
    End Class

    Public Class McData
        Public Shared Function GetModel(fields As String, where As String, Optional hanbang As Boolean = False) As McModel
            ' An unmatched query gives an empty McModel whose hasData is False.
            Return GetFirst(Of McModel)(If(hanbang, "hmc", "mc"), fields, where)
        End Function
    End Class

    Public Class MceData
        Public Shared Function GetList(fields As String, where As String, Optional hanbang As Boolean = False) As List(Of MceModel)
            Return GetRows(Of MceModel)(If(hanbang, "hmce", "mce"), fields, where)
        End Function
    End Class

    Public Class MccData
        Public Shared Function GetList(fields As String, where As String, Optional hanbang As Boolean = False) As List(Of MccModel)
            Return GetRows(Of MccModel)(If(hanbang, "hmcc", "mcc"), fields, where)
        End Function
    End Class

    Public Class BrData
        Public Shared Function GetList(fields As String, where As String, Optional hanbang As Boolean = False) As List(Of BrModel)
            Return GetRows(Of BrModel)(If(hanbang, "hbr", "br"), fields, where)
        End Function
    End Class

    Public Class KtData
        Public Shared Function GetList(fields As String, where As String, Optional hanbang As Boolean = False) As List(Of KtModel)
            Return GetRows(Of KtModel)("kt", fields, where)
        End Function
    End Class

    Public Class BsBaseData
        Public Shared Function GetList(fields As String, where As String) As List(Of BsBaseModel)
            Return GetRows(Of BsBaseModel)("bsbase", fields, where)
        End Function
        Public Shared Function GetModel(fields As String, where As String) As BsBaseModel
            Return GetFirst(Of BsBaseModel)("bsbase", fields, where)
        End Function
    End Class

    Public Class DoctorData
        Public Shared Function GetList(fields As String, where As String) As List(Of DoctorModel)
            Return GetRows(Of DoctorModel)("doctor", fields, where)
        End Function
        Public Shared Function GetModel(fields As String, where As String) As DoctorModel
            Return GetFirst(Of DoctorModel)("doctor", fields, where)
        End Function
        ''' <summary>" AND ..." picking each room's doctor row valid on ymd (latest doctor_ymd not after it), only room jinchal when given.</summary>
        Public Shared Function GetWhereSql_InDoctor(ymd As String, jinchal As String) As String
            ' ymd passes through SqlStr before it is placed between quotes in the fragment.
            Dim y = SqlStr(ymd, 0)
            ' The correlated subquery looks at every row of the same doctor_code and keeps only
            ' the one with the largest doctor_ymd not after ymd. Example: rows for code 01 dated
            ' 20200101 and 20230101, with ymd 20220615, keep the 20200101 row. It names the outer
            ' table doctor, so it fits only queries whose FROM is the unaliased doctor table, as
            ' GetList and GetModel build. The dates are compared as text, so ymd must have the
            ' same fixed-width form as doctor_ymd.
            Dim s = $" AND doctor_ymd = (SELECT MAX(d2.doctor_ymd) FROM doctor d2 WHERE d2.doctor_code = doctor.doctor_code AND d2.doctor_ymd <= '{y}') "
            ' jinchal & "" turns Nothing into "", so a blank or missing room keeps every room.
            If Trim(jinchal & "") <> "" Then s &= $" AND doctor_code = '{SqlStr(jinchal, 0)}' "
            Return s
        End Function
    End Class

    Public Class FoodStaffData
        Public Shared Function GetList(fields As String, where As String) As List(Of FoodStaffModel)
            Return GetRows(Of FoodStaffModel)("foodstaff", fields, where)
        End Function
        Public Shared Function GetModel(fields As String, where As String) As FoodStaffModel
            Return GetFirst(Of FoodStaffModel)("foodstaff", fields, where)
        End Function
        Public Shared Sub SaveLog(kind As SaveLogKind, userId As String, fs As FoodStaffModel)
            ' The where names the row by saup, ymd and gubun, so CsLog.Save copies just this
            ' model's foodstaff rows as they stand in the table at the moment of the call. Before
            ' a delete, call it while the row still exists, or nothing is copied.
            CsLog.Save(WSREC.DBDir, "foodstaff", kind, userId, $"AND fs_saup = '{SqlStr(fs.saup, 0)}' AND fs_ymd = '{SqlStr(fs.ymd, 0)}' AND fs_gubun = '{SqlStr(fs.gubun, 0)}'")
        End Sub
    End Class
End Namespace
