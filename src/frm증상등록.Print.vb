' Sets the column widths of the form's two grids and handles printing, preview, print setup and
' Excel export of GeneralSpread. Two width routines size its named columns: one splits the wide
' text space between 증상내용 and 간호활동, the other gives it all to 증상내용. DetailSpread is
' re-proportioned on every resize. The four output buttons share one handler that checks the "p"
' permission and then calls Print with preview or dialog flags, or calls SaveExcel; both outputs
' are titled from cmbGbSection's text.
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Win.PluginInputMan
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexCalculateStructure.modCalculateStructure
Imports pelnodexCalculateStructure.frm계산빌더
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports System.Windows.Forms


Partial Public Class frm증상등록
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Gives 증상내용 and 간호활동 195 each (390 together, against 385 for 증상내용 alone in
    ''' sprJo0SprWidthBasic). Every other column gets the same width as in the basic layout.
    ''' </summary>
    Private Sub sprJo0SprWidthNum07()
        Dim LC_구분 As Integer = 60
        Dim LC_코드 As Integer = 60
        Dim LC_이름 As Integer = 60
        Dim LC_증상내용 As Integer = 195
        Dim LC_간호활동 As Integer = 195
        Dim LC_분류 As Integer = 60
        Dim LC_분류명칭 As Integer = 100
        Dim LC_진료실 As Integer = 70
        Dim LC_유저네임 As Integer = 70
        Dim LC_중분류 As Integer = 60
        Dim LC_소분류 As Integer = 60
        Dim LC_중분류명 As Integer = 100
        Dim LC_소분류명 As Integer = 100
        With GeneralSpread.ActiveSheet

            .Columns("구분").Width = LC_구분
            .Columns("코드").Width = LC_코드
            .Columns("이름").Width = LC_이름

            .Columns("증상내용").Width = LC_증상내용
            .Columns("간호활동").Width = LC_간호활동

            .Columns("분류").Width = LC_분류
            .Columns("분류명칭").Width = LC_분류명칭
            .Columns("진료실").Width = LC_진료실
            .Columns("UserName").Width = LC_유저네임

            .Columns("중분류").Width = LC_중분류
            .Columns("중분류명").Width = LC_중분류명
            .Columns("소분류").Width = LC_소분류
            .Columns("소분류명").Width = LC_소분류명
        End With
    End Sub

    Private Sub sprJo0SprWidthBasic()
        Dim LC_구분 As Integer = 60
        Dim LC_코드 As Integer = 60
        Dim LC_이름 As Integer = 60
        Dim LC_증상내용 As Integer = 385
        Dim LC_분류 As Integer = 60
        Dim LC_분류명칭 As Integer = 100
        Dim LC_진료실 As Integer = 70
        Dim LC_유저네임 As Integer = 70
        Dim LC_중분류 As Integer = 60
        Dim LC_소분류 As Integer = 60
        Dim LC_중분류명 As Integer = 100
        Dim LC_소분류명 As Integer = 100
        With GeneralSpread.ActiveSheet

            .Columns("구분").Width = LC_구분
            .Columns("코드").Width = LC_코드
            .Columns("이름").Width = LC_이름

            .Columns("증상내용").Width = LC_증상내용
            .Columns("분류").Width = LC_분류
            .Columns("분류명칭").Width = LC_분류명칭
            .Columns("진료실").Width = LC_진료실
            .Columns("UserName").Width = LC_유저네임

            .Columns("중분류").Width = LC_중분류
            .Columns("중분류명").Width = LC_중분류명
            .Columns("소분류").Width = LC_소분류
            .Columns("소분류명").Width = LC_소분류명
        End With
    End Sub

    Private Sub sprJo1SprWidth()
        With DetailSpread.ActiveSheet
            ' The fractions sum to 0.965, so 3.5% of the grid width stays unassigned. For a width
            ' of 1000 this gives columns of 25, 25, 25, 25, 250 and 615.
            .Columns.Item(0).Width = DetailSpread.Width * 0.025
            .Columns.Item(1).Width = DetailSpread.Width * 0.025
            .Columns.Item(2).Width = DetailSpread.Width * 0.025
            .Columns.Item(3).Width = DetailSpread.Width * 0.025
            .Columns.Item(4).Width = DetailSpread.Width * 0.25
            .Columns.Item(5).Width = DetailSpread.Width * 0.615
        End With
    End Sub


    Private Sub sprJo1_Resize(sender As Object, e As System.EventArgs) Handles DetailSpread.Resize
        ' Runs on every resize, so the columns keep their proportions of the current grid width.
        sprJo1SprWidth()
    End Sub

    Private Sub Print(Optional Preview As Boolean = False,
                             Optional ShowPrtDialog As Boolean = False)

        ' Mid from position 3 drops the first two characters of the combo text. For example, "AB
        ' Foo" becomes "Foo 자료".
        Dim mstrSheetName As String = Trim(Mid(cmbGbSection.Text, 3)) & " 자료"


        '인쇄

        modComSpread.PrtWidth(GeneralSpread) = True
        '2. 열의 너비를 고정할 경우에는 [ColumnWidth]프로퍼티에 폭을 설정한다

        With GeneralSpread.ActiveSheet

            ' Width 0 hides the first column in the output. These print widths replace the screen
            ' layout and are not restored in this method.
            .SetColumnWidth(0, 0)
            .SetColumnWidth(1, 75)
            .SetColumnWidth(2, 75)
            .SetColumnWidth(3, 350)
            .SetColumnWidth(4, 60)
            .SetColumnWidth(5, 75)
            .SetColumnWidth(6, 70)
            .SetColumnWidth(7, 75)
            .SetColumnWidth(8, 60)
            .SetColumnWidth(9, 75)
            .SetColumnWidth(10, 60)
            .SetColumnWidth(11, 75)


        End With


        ' With both flags False, which is the default, the sheet goes straight to the printer. The
        ' margin string is passed through unchanged.
        modComSpread.PrtSet(GeneralSpread, mstrSheetName, "", "", "40,40,50,50,1.0,L", "", ShowPrtDialog, Preview, False)

    End Sub


    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) _
                       Handles cmdPrint.Click,
       cmdPreview.Click, cmdExcel.Click, cmdPrtSet.Click

        ' The permission check comes before the Select, so Excel export is gated by the same "p"
        ' right as printing.
        If AuthChk(CurrentUser, "증상등록", "p", True) = False Then Exit Sub

        ' Dispatch compares the late-bound sender.Name with each button's Name. A button that is
        ' renamed falls through every case and does nothing.
        Select Case sender.Name

            Case cmdPrint.Name
                Call Print()

            Case cmdPreview.Name
                Call Print(Preview:=True)

            Case cmdExcel.Name
                Call modComSpread.SaveExcel(Trim(Mid(cmbGbSection.Text, 3)) & " 자료", GeneralSpread, True)


            Case cmdPrtSet.Name
                Call Print(ShowPrtDialog:=True)
        End Select

    End Sub

    Private Sub cmbLGroup_KeyDown(sender As Object, e As KeyEventArgs) _
                             Handles _
                       cmbLGroup.KeyDown, cmbMGroup.KeyDown, cmbSGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GubunAuto(sender, "")
            ' After GubunAuto processes the combo, a Tab keystroke moves focus to the next
            ' control, so Enter moves the user through the fields.
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub frm증상등록_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' SelectBool becomes True only once the form is first shown.
        SelectBool = True

    End Sub



    Private Sub cmbJinchal_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbJinchal.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GubunAuto(cmbJinchal, "")
        End If
    End Sub


    Private Sub User가나다1_ButtonClicked(startText As String, endText As String) Handles User가나다1.ButtonClicked
        ' txtJo shows the range start, and ListLoad is called with an empty first argument and the
        ' selected start and end text.
        txtJo.Text = startText


        Call ListLoad("", startText, endText)

        txtJo.Focus()
    End Sub


End Class
