' Stand-in for the signature pad device: the signature is drawn with the mouse in a small window.
Public Class clsSign
    ''' <summary>PNG bytes of the drawn signature, Nothing when cancelled or left blank.</summary>
    Public Shared Function GetSignBuffer() As Byte()
        ' 400 by 160 matches the picture box; the form is 30 pixels taller, leaving room for the
        ' OK button.
        Dim bmp As New Bitmap(400, 160)
        ' last holds the previous mouse point only while the button is down; drawn records whether
        ' any stroke was made.
        Dim drawn = False, last As Point? = Nothing
        Using g = Graphics.FromImage(bmp), f As New Form With {.Text = "서명", .FormBorderStyle = FormBorderStyle.FixedDialog, .ClientSize = New Size(400, 190), .StartPosition = FormStartPosition.CenterScreen}
            g.Clear(Color.White)
            Dim pb As New PictureBox With {.Image = bmp, .Dock = DockStyle.Top, .Height = 160}
            Dim ok As New Button With {.Text = "확인", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            AddHandler pb.MouseDown, Sub(s, e) last = e.Location
            ' Clearing last on release keeps the next stroke from joining the previous one.
            AddHandler pb.MouseUp, Sub(s, e) last = Nothing
            AddHandler pb.MouseMove, Sub(s, e)
                                         If last Is Nothing Then Exit Sub
                                         ' Lines are drawn into the bitmap itself, and Invalidate
                                         ' makes the picture box repaint it.
                                         g.DrawLine(New Pen(Color.Black, 2), last.Value, e.Location)
                                         last = e.Location : drawn = True : pb.Invalidate()
                                     End Sub
            f.Controls.Add(pb) : f.Controls.Add(ok)
            f.AcceptButton = ok
            ' A closed window or an empty pad both give Nothing, so callers need not inspect the
            ' image.
            If f.ShowDialog() <> DialogResult.OK OrElse Not drawn Then Return Nothing
        End Using
        Using ms As New IO.MemoryStream
            ' Saving happens after the Using block has disposed the Graphics, so all strokes are
            ' already in the bitmap.
            bmp.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function
End Class
