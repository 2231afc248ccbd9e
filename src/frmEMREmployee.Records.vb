' Holds the employee record structure and the input handlers of the employee form. Search text,
' code entry, date buttons and branch selection each lead into searching the list or loading data
' through listLoad and oneEmployeeLoad. The sign-pad button builds a signature image from a byte
' buffer and swaps it into imgSign, releasing the previous image first.
Imports pelnodexCalculateStructure.clsStruct
Imports pelnodexCalculateStructure.clsGenID
Imports pelnodexCalculateStructure.clsCalculate
Imports System.Data.OleDb
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon

Partial Public Class frmEMREmployee
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Every employee field, dates included, is carried as a String.
	''' </summary>
	Private Structure employeeRecord
		Dim bCode As String
		Dim Code As String
		Dim Ymd As String
		Dim Eymd As String
		Dim userID As String
		Dim Name As String
		Dim eName As String
		Dim Position As String
		Dim Meonheo As String
		Dim Jumin As String
		Dim Sex As String
		Dim birthDay As String
		Dim Tel As String
		Dim hpTel As String
		Dim Email As String
		Dim Post As String
		Dim Juso As String
		Dim University As String
		Dim Hakbun As String
		Dim Chamgo As String
		Dim Sign As String
		Dim Dc As String
		Dim inUser As String
		Dim upUser As String
		Dim dcUser As String
		Dim inDate As String
		Dim upDate As String
		Dim dcDate As String
		Dim Etc1 As String
		Dim Etc2 As String
		Dim Etc3 As String
		Dim Etc4 As String
		Dim Etc5 As String
		Dim signFile As String
		Dim onlyDialysis As String
	End Structure

	Private Structure Bit
		Dim bit As Object
		Dim Canvas As Graphics
		Dim point1 As Point
		Dim point2 As Point
	End Structure

	Dim img As Bit
	Friend cUsrR As pelnodexVarSetup.clsVarSetup.userRecord


	''' <summary>
	''' Selecting all text on entry lets typing replace the previous search term.
	''' </summary>
	Private Sub txtSeek_Enter(sender As Object, e As EventArgs) Handles txtSeek.Enter
		txtSeek.SelectionStart = 0
		txtSeek.SelectionLength = txtSeek.Text.Length
	End Sub

	Private Sub txtSeek_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSeek.KeyDown
		Dim wCode As String

		Select Case e.KeyCode
			Case Keys.Enter
				wCode = Trim(txtSeek.Text)
				' Blank or whitespace-only input is ignored, so Enter on an empty box starts no
				' search.
				If Trim(wCode) = "" Then Exit Sub
				SpreadSeek(sprList1, 2, wCode, True, False)
		End Select
	End Sub

	Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
		Select Case e.KeyCode
			Case Windows.Forms.Keys.Enter
				' The date is passed as an eight-digit year-month-day string.
				oneEmployeeLoad(BCode, Code, Now.ToString("yyyyMMdd"), True)
		End Select
	End Sub

	Private Sub dtiJungJi_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dtpEymd.ButtonClick, dtpDate.ButtonClick, dtpYmd.ButtonClick
		Dim wStr As String
		wStr = e.Button.Caption

		' Only the button captioned "Today" acts, and the cast works because this handler is
		' attached only to DateEdit controls.
		If wStr = "Today" Then
			CType(sender, DevExpress.XtraEditors.DateEdit).EditValue = Now
		End If
	End Sub

	Private Sub cmbBCode_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbBCode.SelectedValueChanged
		' The check box appears only when the trimmed first two characters of the branch text are
		' "20", and the list reloads on every change.
		If Trim(Microsoft.VisualBasic.Left(cmbBCode.Text, 2)) = "20" Then
			chkOnlyDialysis.Visible = True
		Else
			chkOnlyDialysis.Visible = False
		End If
		listLoad()
	End Sub

	Private Sub btnSignPad_Click(sender As Object, e As EventArgs) Handles btnSignPad.Click
		Dim im As Image
		Dim bytes() As Byte

		bytes = clsSign.GetSignBuffer
		' A Nothing buffer leaves the current signature unchanged.
		If Not bytes Is Nothing Then
			im = ImgLoad(bytes)
			' The old image is disposed before it is replaced, which releases its resources.
			If Not imgSign.Image Is Nothing Then
				imgSign.Image.Dispose()
				imgSign.Image = Nothing
			End If
			imgSign.Image = im
		End If
	End Sub
End Class
