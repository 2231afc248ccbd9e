' Shows a single photo inside a titled group control and moves it in and out as compressed bytes.
' An image comes either from a file picked in a dialog or from a repository lookup by code, and
' the lookup passes through the Photo setter, which decompresses and loads it. Reading Photo turns
' the shown image back into compressed bytes. Every replacement or delete goes through Clear,
' which disposes the previous image first.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.IO.Compression
Imports pelnodexCalculateStructure
Imports briroLix.modKicho
Imports DevExpress.XtraEditors

Public Class UserMedicPhoto

    <System.ComponentModel.DefaultValue("")>
    Public Property GroupTitle As String
        Get
            Return Me.GroupControl1.Text
        End Get
        Set(ByVal value As String)
            Me.GroupControl1.Text = value
        End Set
    End Property

    Public Property Photo As Byte()
        Get
            ' Serializes the image currently on screen, so a rotation made with btnturn is
            ' included in the result.
            Return pelnodexModCommon.modCommon.CompressByte(pelnodexModCommon.modCommon.Image2Byte(MedicPhoto.Image, Nothing))
        End Get

        Set(value As Byte())
            ' A Nothing value leaves the current image in place rather than clearing it.
            If Not IsNothing(value) Then
                Call Clear()
                MedicPhoto.Image = pelnodexModCommon.modCommon.ImgLoad(pelnodexModCommon.modCommon.DecompressByte_FromByte(value))
            End If
        End Set
    End Property

    Public Function CompressImage(image As Image) As Byte()
        Using ms As New MemoryStream()
            Using gzipStream As New GZipStream(ms, CompressionMode.Compress)
                ' 이미지를 GZipStream으로 압축
                image.Save(gzipStream, ImageFormat.Jpeg)
            End Using
            ' ToArray is read only after the GZipStream is disposed, because disposing writes the
            ' final compressed block; MemoryStream still allows ToArray once closed.
            Return ms.ToArray()
        End Using
    End Function

    Public Function DecompressBytes(compressedBytes As Byte()) As Byte()
        Using ms As New MemoryStream(compressedBytes)
            Using decompressedStream As New MemoryStream()
                Using gzipStream As New GZipStream(ms, CompressionMode.Decompress)
                    gzipStream.CopyTo(decompressedStream)
                End Using
                Return decompressedStream.ToArray()
            End Using
        End Using
    End Function

    Private Function openFileDialog()
        Dim dialog As New OpenFileDialog()
        dialog.Filter = "이미지 파일 (*.jpg; *.png; *.gif)|*.jpg;*.png;*.gif" ' 이미지 파일 필터 설정

        If dialog.ShowDialog() = DialogResult.OK Then
            Return dialog.FileName ' 선택한 이미지 파일 경로 리턴
        Else
            ' An empty string tells the caller the dialog was cancelled.
            Return ""
        End If
    End Function

    Public Sub SelectAndDisplayImage()
        Dim path As String = openFileDialog()

        If Not String.IsNullOrWhiteSpace(path) Then
            ' 이미지 로드
            Dim img As Image = Image.FromFile(path)
            Call Clear()
            MedicPhoto.Image = img
        End If
    End Sub

    Public Sub LoadImage(code As String)
        Dim tmp = MedInfoImageRepository.GetMedinfoimageData(code)
        Me.Photo = tmp.Image
    End Sub

    Public Sub HloadImage(code As String)
        Dim tmp = HmedInfoImageRepository.GetMedinfoimageData(code)
        Me.Photo = tmp.Image
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Call SelectAndDisplayImage()
    End Sub

    Private Sub btnturn_Click(sender As Object, e As EventArgs) Handles btnturn.Click
        If Not IsNothing(MedicPhoto.Image) Then
            ' RotateFlip changes the bitmap in place without notifying the box, so Invalidate is
            ' needed to repaint it.
            MedicPhoto.Image.RotateFlip(RotateFlipType.Rotate90FlipNone) '90도 회전
            MedicPhoto.Invalidate()
        End If
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Call Clear()
    End Sub

    Public Sub Clear()
        ' Releases the old image's resources before the reference is dropped.
        MedicPhoto.Image?.Dispose()
        MedicPhoto.Image = Nothing
    End Sub



End Class
