' Partial form code for registering doctors: it declares the record layout for one doctor's data
' and handles two editor events. The date buttons on two date editors either fill in the current
' date or empty the editor. The sign-pad button fetches a signature buffer, turns it into an image
' and swaps it into the picture box.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing
Imports pelnodexJego
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports AutoItX3
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.VisualStyles
Imports FarPoint.Win
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports pelnodexModels.Doctors
Imports pelnodexControls
Imports pelnodexModCommon

Partial Public Class frm의사등록
    Inherits DevExpress.XtraEditors.XtraForm

    '-------------------------------------------------------------------
    ' <summary>
    '(윤곽선 및 배경을 제외한) 사인부분 영역 비트맵 구조체 선언
    ' </summary>
    Private Structure Bit
        Dim bit As Object
        Dim Canvas As System.Drawing.Graphics
        Dim point1 As Point
        Dim point2 As Point
    End Structure

    ''' <summary>
    ''' Every doctor field is held as text, including the date field Ymd; gumjin is the only
    ''' Boolean.
    ''' </summary>
    Private Structure DoctorRecord
        Dim Code As String
        Dim Ymd As String
        Dim Saup As String
        Dim Jungji As String
        Dim Myung As String
        Dim Name As String
        Dim Meonheo As String
        Dim Kwamok As String
        Dim Jong As String
        Dim Jinryogye As String
        Dim Tel As String
        Dim Hptel As String
        Dim Email As String
        Dim Post As String
        Dim Bunji As String
        Dim University As String
        Dim Hakbun As String
        Dim Skwamok As String
        Dim Sign As String
        Dim Kind As String
        Dim Extra1 As String
        Dim Extra2 As String
        Dim Extra3 As String
        Dim Extra4 As String
        Dim Extra5 As String
        Dim Extra6 As String
        Dim Extra7 As String
        Dim Extra8 As String
        Dim Extra9 As String
        Dim Extra10 As String
        Dim Extra14 As String
        Dim buBCode As String
        Dim gumjin As Boolean
        Dim Jik As String
    End Structure

    ''' <summary>
    ''' Shared by both date editors; the button is chosen by exact caption text, so a button with
    ''' any other caption does nothing.
    ''' </summary>
    Private Sub dtiYmd_Properties_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dtiJungji.ButtonClick, dtiYmd.ButtonClick
        Dim dt As DateEdit = sender
        Select Case e.Button.Caption
            Case "Today"        ' 오늘일자로 설정
                ' Now carries the time of day as well as the date.
                dt.DateTime = Now
            Case "Clear"
                dt.EditValue = Nothing
        End Select
    End Sub

    Private Sub btnSignPad_Click(sender As Object, e As EventArgs) Handles btnSignPad.Click

        Dim b = clsSign.GetSignBuffer()

        ' With no buffer, the current image and SignExist stay as they were.
        If b Is Nothing Then
            Exit Sub
        End If


        Dim im = ImgLoad(b)

        ' The old image is disposed before it is replaced so its resources are released; ?. skips
        ' this when no image is loaded yet.
        pbSign.Image?.Dispose()
        pbSign.Image = Nothing
        SignExist = True
        pbSign.Image = im
    End Sub

End Class
