' Partial form class that fills its type and code combo boxes in the constructor and offers a
' helper turning a byte array into an independent Image. It reads a two-character code from the
' code combo text. It records the form's closing through modCommon.LoginLogInsert_Out, using
' LogAuto and _currentUser, so callers should set both before the form closes.
Imports pelnodexModCommon
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class frm의사등록
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdJikReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdJikCall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEtc6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSignPad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Created with New, so the close log gets a default record when no caller assigns one.
    ''' </summary>
    Public _currentUser As New pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Stays 0 unless a caller sets it; the same value is passed to the close log.
    ''' </summary>
    Friend LogAuto As Integer

    Private ReadOnly Property DoctorCode As String
        Get
            ' Trims the text and keeps the first two characters, so " 12 abc" gives "12". If Text
            ' is Nothing, the ?. yields Nothing and Strings.Left returns an empty string.
            Return Strings.Left(cmbCode.Text?.Trim, 2)
        End Get
    End Property

    Friend Function ImgLoad(ByVal ImageByteArray() As Byte) As Drawing.Image
        Dim tImage As Drawing.Image = Nothing
        Try
            ' An empty array returns Nothing without a message; a Nothing array throws here and
            ' ends in the Catch.
            If ImageByteArray.Length > 0 Then

                Dim memStream As New System.IO.MemoryStream(ImageByteArray, True)
                memStream.Write(ImageByteArray, 0, ImageByteArray.Length)
                Using tmpImage As New Drawing.Bitmap(memStream)
                    ' Copying into a new Bitmap lets the result outlive the stream-backed bitmap,
                    ' which Using disposes.
                    tImage = New Drawing.Bitmap(tmpImage)
                End Using
                memStream.Close()
            End If
        Catch ex As Exception
            ' Any failure shows the full exception text, and Nothing is returned.
            MsgBox(ex.ToString)
        End Try
        Return tImage
    End Function

    Private Sub frm의사등록_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        modCommon.LoginLogInsert_Out(LogAuto, _currentUser, "의사등록")
    End Sub

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' The leading digit of each entry (0 to 2) matches its position in the list.
        With cmbType.Properties.Items
            .Add("0 상근")
            .Add("1 격일제")
            .Add("2 시간제")
        End With

        cmbBuBCode.AddItem("", "미등록")
        cmbBuBCode.AddItem("20", "20 투석실")
        ' The form starts on the first entry, whose first argument is an empty string.
        cmbBuBCode.SelectedIndex = 0
    End Sub
End Class
