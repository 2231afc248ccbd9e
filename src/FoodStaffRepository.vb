Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup

Public Class FoodStaffRepository
    ''' <summary>
    ''' Program name passed to AuthChk; every permission check in this class is made against it.
    ''' </summary>
    Const PROGRAMNAME As String = "병원관련등록"

    ''' <summary>
    ''' Upserts one foodstaff row keyed by saup, ymd and gubun. Right "A" is always required, and
    ''' right "U" as well when a row already exists; if a check fails, it returns False without
    ''' writing.
    ''' </summary>
    Public Shared Function Save(mUsrR As clsVarSetup.userRecord, fsR As FoodStaffModel) As Boolean
        If AuthChk(mUsrR, PROGRAMNAME, "A", True) = False Then
            Return False
        End If

        Dim prev = GetFoodStaff(fsR.saup, fsR.ymd, fsR.gubun)
        ' prev is read directly, and a gubun equal to Nothing (for a String, also "") means no
        ' stored row, which selects the insert log kind.
        Dim logKind = If(prev.gubun = Nothing, SaveLogKind.Insert, SaveLogKind.Update)

        If logKind = SaveLogKind.Update AndAlso AuthChk(mUsrR, PROGRAMNAME, "U", True) = False Then
            Return False
        End If

        Dim strSQL = $" 
INSERT INTO foodstaff (
fs_saup, fs_ymd, fs_gubun, fs_inwon, fs_grade, fs_yes, 
fs_etc1, fs_etc2, fs_etc3, fs_etc4, fs_etc5, fs_value1,
fs_value2, fs_value3
) VALUES ( 
'{Esc(fsR.saup)}', '{Esc(fsR.ymd)}', '{Esc(fsR.gubun)}', {fsR.inwon}, {fsR.grade}, '{Esc(fsR.yes)}', 
'{Esc(fsR.etc1)}', '{Esc(fsR.etc2)}', '{Esc(fsR.etc3)}', '{Esc(fsR.etc4)}', '{Esc(fsR.etc5)}', '{Esc(fsR.value1)}', 
'{Esc(fsR.value2)}', '{Esc(fsR.value3)}'
) 
ON DUPLICATE KEY UPDATE "
        ' DuplicateStringSeek_ds supplies the column assignments after ON DUPLICATE KEY UPDATE;
        ' without it the statement would end at UPDATE.
        strSQL += DuplicateStringSeek_ds(myCon, WSREC.DBDir, "foodstaff")
        My_EXECUTE(myCon, strSQL, WSREC.DBDir)

        ' No log is written when the saved values match prev, whether the row was inserted or
        ' updated.
        If prev.IsEqual(fsR) = False Then
            FoodStaffData.SaveLog(logKind, mUsrR.ID, fsR)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Needs right "D". The model carries only the key fields, which is all the delete log
    ''' receives, and the log is written before the row is removed. Returns True even when no row
    ''' matched.
    ''' </summary>
    Friend Shared Function Delete(mUsrR As clsVarSetup.userRecord, saup As String, ymd As String, gubun As String) As Boolean
        If AuthChk(mUsrR, PROGRAMNAME, "D", True) = False Then Return False

        Dim fsR As New FoodStaffModel

        fsR.saup = saup
        fsR.ymd = ymd
        fsR.gubun = gubun

        FoodStaffData.SaveLog(SaveLogKind.Delete, mUsrR.ID, fsR)

        Dim strSQL = $"
DELETE FROM foodstaff 
WHERE fs_saup = '{Esc(fsR.saup)}' 
AND fs_ymd = '{Esc(fsR.ymd)}' 
AND fs_gubun = '{Esc(fsR.gubun)}' "
        My_EXECUTE(myCon, strSQL, WSREC.DBDir)

        Return True
    End Function

    Public Shared Function GetFoodStaffs(saup As String, gubun As String) As List(Of FoodStaffModel)
        Dim res = FoodStaffData.GetList("*", $"AND fs_saup = '{Esc(saup)}' AND fs_gubun = '{Esc(gubun)}'")
        ' Sorted in memory, so ymd order here is the text order of the strings.
        Return res.OrderByDescending(Function(x) x.ymd).ToList()
    End Function

    Public Shared Function GetFoodStaff(saup As String, ymd As String, gubun As String) As FoodStaffModel
        Return FoodStaffData.GetModel("*", $"AND fs_saup = '{Esc(saup)}' AND fs_ymd = '{Esc(ymd)}' AND fs_gubun = '{Esc(gubun)}'")
    End Function
End Class
