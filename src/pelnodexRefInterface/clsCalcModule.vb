' pelnodexRefInterface: point unit prices (jumdanga table) and the window message call used by the screens.
Imports System.Runtime.InteropServices
Imports pelnodexModCommon.modCommon

Namespace Global.pelnodexRefInterface
    Public Class clsCalcModule
        Private Shared Function Rows(sql As String, p As Object) As List(Of String)
            TableCreate(myCon, "", WSREC.DBDir, "jumdanga")
            Return DpQuery(Of String)(myCon, sql, p, WSREC.DBDir)
        End Function

        ''' <summary>The site whose point prices are the base on ymd: the lowest site with medical (or herbal) prices in force.</summary>
        Public Shared Function getBaseSaup(ymd As String, hanbang As Boolean) As String
            Dim r = Rows("SELECT jd_saup FROM jumdanga WHERE jd_hanbang = @h AND jd_ymd <= @ymd ORDER BY jd_saup LIMIT 1", New With {.h = If(hanbang, "1", "0"), ymd})
            Return If(r.Count > 0, r(0), "00")
        End Function

        ''' <summary>Point price of a site and kind on ymd: seq 0 the one in force, 1 the one before it, ...; 0 when none.</summary>
        Public Shared Function getJumdanga(saup As String, ymd As String, kind As String, seq As Integer, hanbang As Boolean) As Double
            Dim r = Rows("SELECT jd_danga FROM jumdanga WHERE jd_saup = @saup AND jd_hanbang = @h AND jd_kind = @kind AND jd_ymd <= @ymd ORDER BY jd_ymd DESC LIMIT 1 OFFSET " & Math.Max(seq, 0),
                         New With {saup, .h = If(hanbang, "1", "0"), kind, ymd})
            Return If(r.Count > 0, Val(r(0)), 0)
        End Function
    End Class

    Public Module modRefInterface
        <DllImport("user32.dll", EntryPoint:="SendMessageW")>
        Private Function User32SendMessage(hWnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
        End Function

        ''' <summary>Sends a window message; 0 where the system has no user32 (the message is then skipped).</summary>
        Public Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As Integer, lParam As Integer) As Integer
            Try
                Return User32SendMessage(hWnd, msg, New IntPtr(wParam), New IntPtr(lParam)).ToInt32()
            Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
                Return 0
            End Try
        End Function
    End Module
End Namespace
