' Maker's common library: message box, forms, controls, images and formatting.
Imports System.IO
Imports System.IO.Compression
Imports System.Drawing.Imaging

Namespace Global.pelnodexModCommon
    Partial Public Module modCommon
        ''' <summary>When set (tests), Msg asks it instead of showing a box.</summary>
        Public MsgHook As Func(Of String, MessageBoxButtons, DialogResult)

        ''' <summary>The program's message box; defaultButton 2 makes the second button the default.</summary>
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional defaultButton As Integer = 1, Optional title As String = "") As DialogResult
            ' Undefined button values fall back to OK before the hook sees them; the hook receives
            ' only the text and the buttons, not the default button or the title.
            If Not [Enum].IsDefined(GetType(MessageBoxButtons), buttons) Then buttons = MessageBoxButtons.OK
            If MsgHook IsNot Nothing Then Return MsgHook(text, buttons)
            ' An OK-only box shows the information icon and every other button set shows the
            ' question icon; defaultButton values other than 2 and 3 select the first button.
            Dim icon = If(buttons = MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxIcon.Question)
            Dim def = If(defaultButton = 2, MessageBoxDefaultButton.Button2, If(defaultButton = 3, MessageBoxDefaultButton.Button3, MessageBoxDefaultButton.Button1))
            Return MessageBox.Show(text, If(Trim(title) = "", "briroLix", title), buttons, icon, def)
        End Function

        ''' <summary>Appends a line to Log\err_yyyyMMdd.txt beside the exe.</summary>
        Public Sub ErrLog2(text As String, Optional withTime As Boolean = True)
            ' One file is kept per day; any I/O failure is swallowed so that logging never throws
            ' into its caller, including ServerConnect's error path.
            Try
                Dim dir = Path.Combine(BasePath, "Log")
                Directory.CreateDirectory(dir)
                File.AppendAllText(Path.Combine(dir, $"err_{Now:yyyyMMdd}.txt"), If(withTime, $"{Now:HH:mm:ss} ", "") & text & vbCrLf)
            Catch
            End Try
        End Sub

        ''' <summary>True when a form with this name is open; it is brought to the front (restored when minimized).</summary>
        Public Function FormActing(name As String, Optional restore As Boolean = False) As Boolean
            ' A form matches by its Name or by its class name, ignoring case; the first match is
            ' restored if minimized, brought to the front and activated.
            For Each f As Form In Application.OpenForms
                If f.IsDisposed Then Continue For
                If String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(f.GetType().Name, name, StringComparison.OrdinalIgnoreCase) Then
                    If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                    f.BringToFront()
                    f.Activate()
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>Creates the class of this program with that name; the dll name is not used.</summary>
        Public Function DllReflection(dllName As String, className As String) As Object
            ' The entry assembly is searched first, then this library; GetEntryAssembly can be
            ' Nothing under an unmanaged host, hence the skip. The first non-abstract type with
            ' that name (any case) is created through its parameterless constructor.
            For Each asm In {Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetExecutingAssembly()}
                If asm Is Nothing Then Continue For
                Dim t = asm.GetTypes().FirstOrDefault(Function(x) String.Equals(x.Name, className, StringComparison.OrdinalIgnoreCase) AndAlso Not x.IsAbstract)
                If t IsNot Nothing Then Return Activator.CreateInstance(t)
            Next
            Msg($"{className} ({dllName}) 을(를) 찾을 수 없습니다.", MessageBoxButtons.OK, 1, "")
            Return Nothing
        End Function

        ''' <summary>Text boxes of the form select their whole text when entered.</summary>
        Public Sub SetTextBoxesInFormToSelectAll(parent As Control)
            For Each c As Control In parent.Controls
                If TypeOf c Is TextBoxBase Then
                    ' SelectAll is queued with BeginInvoke so it runs after focus handling,
                    ' including a mouse click's caret placement, has finished; the recursion
                    ' reaches text boxes inside panels and group boxes.
                    AddHandler c.Enter, Sub(s, e) CType(s, Control).BeginInvoke(New Action(AddressOf CType(s, TextBoxBase).SelectAll))
                End If
                SetTextBoxesInFormToSelectAll(c)
            Next
        End Sub

        ''' <summary>The focused text box or combo of the form gets a light back colour.</summary>
        Public Sub FocusHighLight(parent As Control)
            For Each c As Control In parent.Controls
                If TypeOf c Is TextBoxBase OrElse TypeOf c Is ComboBox Then
                    ' Each control's own colour at hook time is captured separately and put back
                    ' on Leave.
                    Dim old = c.BackColor
                    AddHandler c.Enter, Sub(s, e) CType(s, Control).BackColor = Color.LightYellow
                    AddHandler c.Leave, Sub(s, e) CType(s, Control).BackColor = old
                End If
                FocusHighLight(c)
            Next
        End Sub

        Public Sub HanOn(c As Control)
            c.ImeMode = ImeMode.Hangul
        End Sub

        Public Sub HanOff(c As Control)
            c.ImeMode = ImeMode.Alpha
        End Sub

        ''' <summary>Only digits and editing keys reach the box.</summary>
        Public Sub CheckNum(e As KeyPressEventArgs)
            ' Control characters such as Backspace pass, so the box stays editable; this belongs
            ' in a KeyPress handler.
            If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
        End Sub

        ''' <summary>Completes a combo's typed code to the first item starting with it (or def when none does).</summary>
        Public Sub GubunAuto(cmb As Object, def As String)
            ' With items "1 Out" and "2 In", typed "2" becomes "2 In", typed "9" becomes def, and
            ' blank text goes straight to def; text equal to an item is left as it is.
            Dim t = Trim(cmb.Text & "")
            Dim items As IList = ComboItems(cmb)
            If items Is Nothing Then Return
            For Each it In items
                If $"{it}" = t Then Return
            Next
            If t <> "" Then
                For Each it In items
                    If $"{it}".StartsWith(t, StringComparison.OrdinalIgnoreCase) Then cmb.Text = $"{it}" : Return
                Next
            End If
            If def <> "" Then cmb.Text = def
        End Sub

        Private Function ComboItems(cmb As Object) As IList
            ' A ComboBox yields its Items directly; any other object is asked late-bound for
            ' Properties.Items, and one without it yields Nothing, so GubunAuto then does nothing.
            If TypeOf cmb Is ComboBox Then Return CType(cmb, ComboBox).Items
            Try
                Return cmb.Properties.Items
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>Whether input waits; always asks the caller to let the form process its messages.</summary>
        Public Function GetInputState() As Integer
            Return 1
        End Function

        Public Sub DoEvents(Optional ms As Integer = 0)
            ' With ms 0 the deadline has already passed, so messages are pumped once; otherwise
            ' pumping continues with short sleeps until the deadline.
            Dim t = Date.Now.AddMilliseconds(ms)
            Do
                Application.DoEvents()
                If ms > 0 Then Threading.Thread.Sleep(Math.Min(10, ms))
            Loop While Date.Now < t
        End Sub

        Public Function ImgLoad(bytes As Object) As Image
            If Not TypeOf bytes Is Byte() OrElse CType(bytes, Byte()).Length = 0 Then Return Nothing
            Try
                Using ms As New MemoryStream(CType(bytes, Byte()))
                    ' Image.FromStream needs its stream for the image's lifetime, so the image is
                    ' copied into a new Bitmap before the stream is disposed; bytes that are not
                    ' an image give Nothing.
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            Catch
                Return Nothing
            End Try
        End Function

        Public Function Image2Byte(img As Image, fmt As ImageFormat) As Byte()
            If img Is Nothing Then Return Nothing
            Using ms As New MemoryStream
                ' Copying into a Bitmap lets any image be saved in the requested format; a Nothing
                ' fmt means PNG.
                Using b As New Bitmap(img)
                    b.Save(ms, If(fmt, ImageFormat.Png))
                End Using
                Return ms.ToArray()
            End Using
        End Function

        Public Function CompressByte(bytes As Byte()) As Byte()
            If bytes Is Nothing Then Return Nothing
            Using ms As New MemoryStream
                ' The GZip stream must be disposed before ToArray so that its final block and
                ' trailer are written; reading ms inside that Using would return incomplete data.
                Using gz As New GZipStream(ms, CompressionMode.Compress)
                    gz.Write(bytes, 0, bytes.Length)
                End Using
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>Unpacks CompressByte's output; other bytes come back unchanged.</summary>
        Public Function DecompressByte_FromByte(bytes As Object) As Byte()
            If Not TypeOf bytes Is Byte() Then Return Nothing
            Dim b = CType(bytes, Byte())
            ' The bytes 1F 8B begin every gzip stream, including CompressByte's output; data
            ' without them, such as bytes stored uncompressed, is returned as the same array.
            If b.Length < 2 OrElse b(0) <> &H1F OrElse b(1) <> &H8B Then Return b
            Using src As New MemoryStream(b), gz As New GZipStream(src, CompressionMode.Decompress), ms As New MemoryStream
                gz.CopyTo(ms)
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>A SQL literal of the bytes (0x..., or NULL).</summary>
        Public Function Blob_To_Str(bytes As Byte()) As String
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return "NULL"
            ' {&HAB, &H01} gives "0xAB01", a hex literal that MySQL accepts in SQL text.
            Return "0x" & BitConverter.ToString(bytes).Replace("-", "")
        End Function

        ''' <summary>A numeric code padded with zeros to 8 digits; other text trimmed.</summary>
        Public Function NumFormat(s As Object) As String
            Dim t = Trim(s & "")
            ' "123" gives "00000123", while "123456789" and "12a" are only trimmed.
            If t <> "" AndAlso t.All(AddressOf Char.IsDigit) AndAlso t.Length < 8 Then Return t.PadLeft(8, "0"c)
            Return t
        End Function

        ''' <summary>A date formatted by mask, or the characters of a text laid into the 0s of a mask ("0000-00-00").</summary>
        Public Function sFormat(value As Object, mask As String) As String
            If TypeOf value Is Date Then Return Format(value, mask)
            Dim t = Trim(value & "")
            If t = "" Then Return ""
            ' A mask made only of zeros pads numeric text, so "42" with "0000" gives "0042".
            If mask.Trim("0"c) = "" AndAlso IsNumeric(t) Then Return t.PadLeft(mask.Length, "0"c)
            Dim sb As New System.Text.StringBuilder
            Dim i = 0
            For Each ch In mask
                If i >= t.Length Then Exit For
                ' Each 0 in the mask takes the next text character and other mask characters are
                ' copied, so sb grows by one per mask character and sb.Length is the position
                ' reached in the mask; "20240115" with "0000-00-00" gives "2024-01-15".
                If ch = "0"c Then sb.Append(t(i)) : i += 1 Else sb.Append(ch)
            Next
            ' If no 0 remains in the mask past that position, the rest of the mask's literal text
            ' is added, and leftover text characters are appended: "12" with "00-" gives "12-",
            ' "2024" with "0000-00-00" gives "2024", and "202401159" gives "2024-01-159".
            Return sb.ToString() & If(mask.IndexOf("0"c, sb.Length) < 0, mask.Substring(sb.Length), "") & t.Substring(i)
        End Function

        Public Function StrSame(a As Object, b As Object) As Boolean
            ' Nothing and "" compare equal, as do texts that differ only in surrounding spaces or
            ' case.
            Return String.Equals(Trim(a & ""), Trim(b & ""), StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Rounds half away from zero to digits decimals.</summary>
        Public Function Round(value As Double, Optional digits As Integer = 0, Optional flag As Boolean = False, Optional mode As String = "") As Double
            ' 2.5 gives 3 and -2.5 gives -3, where Math.Round's default midpoint rule gives 2 and
            ' -2.
            Return Math.Round(value, digits, MidpointRounding.AwayFromZero)
        End Function

        Public Function RoundD(value As Double, Optional digits As Integer = 0, Optional flag As Boolean = False, Optional mode As String = "") As Double
            Return Round(value, digits)
        End Function

        ''' <summary>A yyyyMMdd date text as yyyy-MM-dd; other text trimmed.</summary>
        Public Function Dtrim(s As Object) As String
            Dim t = Trim(s & "")
            ' "20240115" goes through Val to 20240115 and is formatted with digit placeholders and
            ' literal dashes as "2024-01-15"; eight-character text that is not numeric is returned
            ' trimmed.
            Return If(t.Length = 8 AndAlso IsNumeric(t), Format(Val(t), "0000-00-00"), t)
        End Function

        ''' <summary>A yyyyMMdd (or any date) text as Date, else def.</summary>
        Public Function getDate(value As Object, def As Date) As Date
            ' Dashes are removed first so that "2024-01-15" parses exactly as yyyyMMdd; other
            ' shapes fall back to TryParse on the original text under the current culture, and
            ' unparseable text gives def.
            Dim t = Trim(value & "").Replace("-", "")
            Dim d As Date
            If Date.TryParseExact(t, "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, d) Then Return d
            If Date.TryParse(value & "", d) Then Return d
            Return def
        End Function
    End Module

    ''' <summary>A small list to choose from; returns the chosen key (or text), "" when cancelled.</summary>
    Public NotInheritable Class myDialog
        ''' <summary>
        ''' The dictionary keys are returned and the values are shown.
        ''' </summary>
        Public Shared Function ShowList(list As IDictionary(Of String, String), caption As String) As String
            Return Pick(caption, list.Select(Function(kv) New KeyValuePair(Of String, String)(kv.Key, kv.Value)).ToList())
        End Function

        Public Shared Function ShowList(caption As String, list As IEnumerable(Of String)) As String
            ' Each string serves as both the key and the shown text.
            Return Pick(caption, list.Select(Function(s) New KeyValuePair(Of String, String)(s, s)).ToList())
        End Function

        Private Shared Function Pick(caption As String, items As List(Of KeyValuePair(Of String, String))) As String
            ' KeyPreview lets the form see Enter and Escape before the list box does.
            Using f As New Form With {.Text = caption, .StartPosition = FormStartPosition.CenterScreen, .Size = New Size(420, 320), .KeyPreview = True, .MinimizeBox = False, .MaximizeBox = False}
                Dim lb As New ListBox With {.Dock = DockStyle.Fill, .DisplayMember = "Value"}
                lb.Items.AddRange(items.Cast(Of Object).ToArray())
                ' The first item is preselected so that Enter alone chooses it.
                If lb.Items.Count > 0 Then lb.SelectedIndex = 0
                f.Controls.Add(lb)
                ' Setting DialogResult on a modal form closes it with that result.
                AddHandler lb.DoubleClick, Sub() f.DialogResult = DialogResult.OK
                AddHandler f.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.Enter Then f.DialogResult = DialogResult.OK
                                          If e.KeyCode = Keys.Escape Then f.DialogResult = DialogResult.Cancel
                                      End Sub
                ' Escape, closing the window or an empty list all return "".
                If f.ShowDialog() = DialogResult.OK AndAlso lb.SelectedItem IsNot Nothing Then Return CType(lb.SelectedItem, KeyValuePair(Of String, String)).Key
            End Using
            Return ""
        End Function
    End Class
End Namespace
