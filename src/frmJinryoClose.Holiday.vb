' Holiday settings of the closure calendar (briroLix.ini [Holiday]); defaults point at HolidayService\ beside the exe.
Partial Public Class frmJinryoClose
    ''' <summary>Address the holiday ini file is fetched from ([Holiday] AuthFile: a file URL or ftp address).</summary>
    Private Function HolidayAuthUrl() As String
        Return SetupValue("Holiday", "AuthFile", New Uri(IO.Path.Combine(BasePath, "HolidayService", "HolidayAuth1.ini")).AbsoluteUri)
    End Function

    ''' <summary>When the holiday data file ([Holiday] Data) is on this machine, its stand-in answers the service address HUrl.</summary>
    Private Sub HolidayStandIn()
        Dim data = SetupValue("Holiday", "Data", IO.Path.Combine(BasePath, "HolidayService", "holidays.txt"))
        If IO.File.Exists(data) Then HolidayService.HolidayServer.Start(HUrl, data)
    End Sub
End Class
