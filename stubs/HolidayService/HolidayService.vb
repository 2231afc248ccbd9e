' Stand-in for the public holiday service (special-day information, getRestDeInfo): answers on this machine from a data file.
Imports System.Net
Imports System.Xml.Linq

Namespace HolidayService
    Public NotInheritable Class HolidayServer
        Private Shared ReadOnly Served As New List(Of String)

        ''' <summary>Answers requests to url (on this machine) from dataFile on a background thread; once per address.</summary>
        Public Shared Sub Start(url As String, dataFile As String)
            Dim u As New Uri(url), prefix = $"http://{u.Host}:{u.Port}/"
            SyncLock Served
                If Not u.IsLoopback OrElse Served.Contains(prefix) Then Exit Sub
                Dim l As New HttpListener
                l.Prefixes.Add(prefix)
                Try
                    l.Start()
                Catch ex As Sockets.SocketException When ex.SocketErrorCode = Sockets.SocketError.AddressAlreadyInUse
                    Exit Sub ' the address is taken (another copy of the program): the listener there answers
                End Try
                Served.Add(prefix)
                Dim t As New Threading.Thread(Sub()
                                                  Do
                                                      Answer(l.GetContext(), dataFile)
                                                  Loop
                                              End Sub) With {.IsBackground = True}
                t.Start()
            End SyncLock
        End Sub

        ''' <summary>The holidays of solYear (and solMonth when given) as the service's XML: response/header, response/body/items/item
        ''' (dateKind, dateName, isHoliday, locdate, seq). Data lines: yyyyMMdd or MMdd (every year), a tab, the name.</summary>
        Private Shared Sub Answer(c As HttpListenerContext, dataFile As String)
            Dim q = c.Request.QueryString, y = q("solYear") & "", m = q("solMonth") & ""
            Dim rows = Val(If(q("numOfRows"), "10")), page = Math.Max(1, Val(If(q("pageNo"), "1")))
            Dim days = IO.File.ReadAllLines(dataFile).Select(Function(s) s.Split(vbTab(0))).Where(Function(f) f.Length > 1 AndAlso IsNumeric(f(0))).
                Select(Function(f) (Ymd:=If(f(0).Length = 4, y & f(0), f(0)), Name:=f(1).Trim())).
                Where(Function(d) d.Ymd.StartsWith(y & m) AndAlso d.Ymd.Length = 8).Distinct().OrderBy(Function(d) d.Ymd).ToList()
            Dim items = days.Skip((page - 1) * rows).Take(rows).Select(Function(d, i) New XElement("item",
                New XElement("dateKind", "01"), New XElement("dateName", d.Name), New XElement("isHoliday", "Y"),
                New XElement("locdate", d.Ymd), New XElement("seq", i + 1)))
            Dim x As New XElement("response",
                New XElement("header", New XElement("resultCode", "00"), New XElement("resultMsg", "NORMAL SERVICE.")),
                New XElement("body", New XElement("items", items), New XElement("numOfRows", rows), New XElement("pageNo", page), New XElement("totalCount", days.Count)))
            Dim b = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" & x.ToString(SaveOptions.DisableFormatting))
            c.Response.ContentType = "application/xml;charset=UTF-8"
            c.Response.ContentLength64 = b.Length
            c.Response.OutputStream.Write(b, 0, b.Length)
            c.Response.Close()
        End Sub
    End Class
End Namespace
