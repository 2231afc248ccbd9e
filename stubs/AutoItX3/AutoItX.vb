' Stand-in for AutoItX (AutoIt.AutoItX.Send): sends keystrokes to the focused window through SendKeys.
Namespace AutoIt
    Public NotInheritable Class AutoItX
        ' keys in AutoIt notation (! Alt, ^ Ctrl, + Shift, {Down} ...); mode 1 sends the text as it is.
        Public Shared Function Send(keys As String, Optional mode As Integer = 0) As Integer
            Dim sb As New System.Text.StringBuilder
            Dim inBrace As Boolean
            For Each c As Char In keys
                If mode = 1 Then
                    sb.Append(If("+^%~(){}[]".IndexOf(c) >= 0, "{" & c & "}", c.ToString()))
                ElseIf inBrace Then
                    sb.Append(c)
                    If c = "}"c Then inBrace = False
                ElseIf c = "{"c Then
                    inBrace = True
                    sb.Append(c)
                ElseIf c = "!"c Then
                    sb.Append("%")
                ElseIf c <> "#"c Then
                    sb.Append(c)
                End If
            Next
            SendKeys.Send(sb.ToString())
            Return 1
        End Function
    End Class
End Namespace
