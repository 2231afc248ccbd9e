' Stores and reads ysrep rows in MySQL. Instance methods write using the id passed to New or
' Create, and Save records that id as yr_inuser. Shared methods read rows and wrap each one in a
' YsRepModel. Every caller-supplied value passes through Esc before being formatted into the
' quoted SQL text.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

Public Class YsRepRepository

    Private ReadOnly _id As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal id As String)
        _id = id
    End Sub

    ''' <summary>
    ''' Nothing is passed through rather than escaped; String.Format then renders it as empty, so
    ''' the quoted column receives ''.
    ''' </summary>
    Private Shared Function Esc(ByVal value As String) As String
        If value Is Nothing Then Return Nothing
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Inserts a row, or on a duplicate key overwrites every column except yr_code and yr_ymd,
    ''' resetting yr_indate to now and blanking yr_update and yr_upuser.
    ''' </summary>
    Public Sub Save(ByVal yr As YsRepModel)
        Dim sql As String = String.Format(" 
INSERT INTO ysrep (
  yr_code, yr_ymd, yr_rcode, yr_name, yr_rname, 
  yr_indate, yr_update, yr_inuser, yr_upuser, yr_etc1, 
  yr_etc2, yr_etc3 
) VALUES ( 
  '{0}', '{1}', '{2}', '{3}', '{4}',
  DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '',  '{5}', '', '',
  '', ''
) 
ON DUPLICATE KEY UPDATE
  yr_rcode = VALUES(yr_rcode)
, yr_name = VALUES(yr_name)
, yr_rname = VALUES(yr_rname)
, yr_indate = VALUES(yr_indate)
, yr_update = VALUES(yr_update)
, yr_inuser = VALUES(yr_inuser)
, yr_upuser = VALUES(yr_upuser)
, yr_etc1 = VALUES(yr_etc1)
, yr_etc2 = VALUES(yr_etc2)
, yr_etc3 = VALUES(yr_etc3) ",
                                    Esc(yr.Code), Esc(yr.Ymd), Esc(yr.Rcode), Esc(yr.Name), Esc(yr.Rname),
                                    Esc(_id))
        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Removes every row for the code, across all yr_ymd values.
    ''' </summary>
    Public Sub Delete(ByVal code As String)
        Dim sql As String = String.Format("
DELETE FROM ysrep 
WHERE yr_code = '{0}'", Esc(code))
        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    Public Sub Delete(ByVal code As String, ByVal ymd As String)
        Dim sql As String = String.Format("
DELETE FROM ysrep 
WHERE yr_code = '{0}' 
AND yr_ymd = '{1}' ", Esc(code), Esc(ymd))
        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Both joins are LEFT, so a report whose yr_code or yr_rcode has no ys row still appears with
    ''' those columns empty; rows are grouped by code, largest yr_ymd first.
    ''' </summary>
    Public Shared Function GetList() As List(Of YsRepModel)
        Dim sql As String = "
SELECT * FROM ysrep yr
LEFT JOIN ys y
ON yr.yr_code = y.ys_code 
LEFT JOIN ys y2
ON yr.yr_rcode = y2.ys_code 
ORDER BY yr_code, yr_ymd DESC"
        Using rd As MySqlDataReader = My_Reader(myCon, sql, WSREC.DBDir)
            Dim reports As New List(Of YsRepModel)
            While rd.Read
                reports.Add(New YsRepModel(rd))
            End While
            Return reports
        End Using
    End Function

    Public Shared Function Create(ByVal id As String) As YsRepRepository
        Return New YsRepRepository(id)
    End Function

    ''' <summary>
    ''' Returns only ysrep columns for one code, without the ys joins GetList adds.
    ''' </summary>
    Public Shared Function GetListByCode(ByVal code As String) As List(Of YsRepModel)
        Dim sql As String = String.Format("
SELECT * FROM ysrep
WHERE yr_code = '{0}'
ORDER BY yr_ymd DESC", Esc(code))
        Using rd As MySqlDataReader = MyReader(myCon, sql, WSREC.DBDir)
            Dim reports As New List(Of YsRepModel)
            While rd.Read
                reports.Add(New YsRepModel(rd))
            End While
            Return reports
        End Using
    End Function

    ''' <summary>
    ''' The subquery finds each code's largest yr_ymd, and joining back keeps only rows at that
    ''' value: a code with two rows yields one, and ties yield several.
    ''' </summary>
    Public Shared Function GetLatestModels() As List(Of YsRepModel)
        Dim sql As String = "
SELECT a.* FROM ysrep a
INNER JOIN (
  SELECT yr_code, MAX(yr_ymd) maxymd 
  FROM ysrep
  GROUP BY yr_code
) b
ON a.yr_code  = b.yr_code 
AND a.yr_ymd = b.maxymd "

        Using rd As MySqlDataReader = MyReader(myCon, sql, WSREC.DBDir)
            Dim reports As New List(Of YsRepModel)
            While rd.Read
                reports.Add(New YsRepModel(rd))
            End While
            Return reports
        End Using
    End Function


End Class
