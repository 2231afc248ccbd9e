' Reads and writes ysformula rows, each identified by index, yscode and a start and end date
' period, through modCommon helpers whose SQL parameters are bound from Cs2002.Ysformula
' properties. Save writes only when the row stored for the same period differs from the new
' values. Each write or delete is recorded through CsLog with a WHERE fragment that identifies the
' affected rows.
Imports pelnodexModels
Imports pelnodexModCommon

Public Class YsFormulaRepository
    Public Shared Function IsExist(yf As Cs2002.Ysformula) As Boolean
        ' A row qualifies when it has the same index and yscode and its period contains Symd.
        ' ORDER BY with LIMIT 1 returns at most one row, whose selected 1 is read as True.
        Dim sql As String = "
SELECT 1 FROM ysformula 
WHERE yf_index = @Index
AND yf_yscode = @YsCode
AND yf_eymd >= @Symd 
AND @Symd BETWEEN yf_symd AND yf_eymd
ORDER BY yf_symd DESC LIMIT 1
"
        Return modCommon.DpQueryFirst(Of Boolean)(modCommon.myCon, sql, yf, "cs2002")
    End Function

    Public Shared Function FindPrev(yf As Cs2002.Ysformula) As Cs2002.Ysformula
        ' Unlike IsExist, both Symd and Eymd must match exactly, so a changed period finds no row
        ' and Save goes on to write.
        Dim sql As String = "
SELECT * FROM ysformula 
WHERE yf_index = @Index
AND yf_yscode = @YsCode
AND yf_symd = @Symd 
AND yf_eymd = @eymd 
ORDER BY yf_symd DESC LIMIT 1
"
        Return modCommon.DpQueryFirst(Of Cs2002.Ysformula)(modCommon.myCon, sql, yf, "cs2002")
    End Function

    Public Shared Sub Save(yf As Cs2002.Ysformula)
        ' This is checked before the REPLACE, so the log records edit or insert according to the
        ' table's state before the write.
        Dim isExists = IsExist(yf)

        If IsSameData(FindPrev(yf), yf) Then Return

        ' REPLACE inserts the row, or overwrites a row with a clashing unique key. Etc3 to Etc5
        ' are always written as empty strings.
        Dim sql As String = "
        REPLACE INTO ysformula 
        ( yf_index, yf_yscode, yf_fixed, yf_basedose, yf_formula, yf_symd, yf_eymd, yf_user, yf_etc1, yf_etc2, yf_etc3, yf_etc4, yf_etc5 ) 
        VALUES 
        ( @Index, @Yscode, @Fixed, @BaseDose, @Formula, @Symd, @Eymd, @User, @Etc1, @Etc2, '', '', '' )"
        modCommon.DpExecute(modCommon.myCon, sql, yf, "cs2002")

        If isExists Then
            CsLog.Save(modCommon.WSREC.DBDir, "ysformula", SaveLogKind.EDIT, yf.User, $"AND yf_index ='{yf.Index}' AND yf_yscode ='{yf.Yscode}' AND yf_symd = '{yf.Symd}' AND yf_eymd = '{yf.Eymd}'")
        Else
            CsLog.Save(modCommon.WSREC.DBDir, "ysformula", SaveLogKind.INSERT, yf.User, $"AND yf_index ='{yf.Index}' AND yf_yscode ='{yf.Yscode}' AND yf_symd = '{yf.Symd}' AND yf_eymd = '{yf.Eymd}' ")
        End If
    End Sub

    Public Shared Sub Delete(index As String, ysCode As String, cUsrR As pelnodexVarSetup.clsVarSetup.userRecord)
        ' The log entry is written before the delete. This overload removes every period for the
        ' given index and yscode.
        CsLog.Save(modCommon.WSREC.DBDir, "ysformula", SaveLogKind.DELETE, cUsrR.ID, $"AND yf_index ='{index}' AND yf_yscode ='{ysCode}' ")

        Dim sql As String = "DELETE FROM ysformula 
 WHERE yf_index = @Index
 AND yf_yscode = @YsCode "
        modCommon.DpExecute(modCommon.myCon, sql, New With {.index = index, .ysCode = ysCode}, "cs2002")
    End Sub

    Public Shared Sub Delete(yf As Cs2002.Ysformula)
        ' Only rows starting on Symd are removed, whatever their end date.
        CsLog.Save(modCommon.WSREC.DBDir, "ysformula", SaveLogKind.DELETE, yf.User, $"AND yf_index ='{yf.Index}' AND yf_yscode ='{yf.Yscode}' AND yf_symd ='{yf.Symd}'")

        Dim sql As String = "DELETE FROM ysformula 
    WHERE yf_index =  @Index
    AND yf_yscode = @Yscode
    AND yf_symd = @Symd
"
        modCommon.DpExecute(modCommon.myCon, sql, yf, "cs2002")
    End Sub

    Private Shared Function IsSameData(prev As Cs2002.Ysformula, yf As Cs2002.Ysformula) As Boolean
        ' Nothing means no stored row matched, so Save proceeds. Index and Yscode are not compared
        ' because FindPrev already matched on them.
        If prev Is Nothing Then
            Return False
        End If
        Return prev.Fixed = yf.Fixed AndAlso
        prev.BaseDose = yf.BaseDose AndAlso
        prev.Formula = yf.Formula AndAlso
        prev.Symd = yf.Symd AndAlso
        prev.Eymd = yf.Eymd AndAlso
        prev.User = yf.User AndAlso
        prev.Etc1 = yf.Etc1 AndAlso
        prev.Etc2 = yf.Etc2
    End Function
End Class
