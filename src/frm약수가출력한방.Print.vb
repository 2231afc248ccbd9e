' Prints, previews or exports the rows of sprYs to Excel, and opens a detail form when a data row
' is double-clicked. Each print button goes through Print, which applies fixed column widths and
' builds a header line from the checked search option and its range inputs before handing off to
' PrtSet. The Excel button instead calls SaveExcel with the option caption in the file name. Both
' output paths first pass AuthChk.
Imports pelnodexModels
Imports System.Drawing
Imports pelnodexVarSetup.clsVarSetup.userRecord
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread.CellType
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraBars.Alerter
Imports DevExpressLib
Imports DevExpressLib.GridControlL
Imports DevExpressLib.ComboBoxEditL.Extensions
Imports System.Windows.Forms

Partial Public Class frm약수가출력한방
    Inherits DevExpress.XtraEditors.XtraForm

#Region " 그마의 명칭을 조사 "

    ''' <summary>
    ''' Looks up gm_myung for GmCode. Backslashes and single quotes are doubled before the code is
    ''' embedded in the SQL text. GmMyung is left untouched when no row matches, and appending ""
    ''' turns a DBNull into an empty string before trimming.
    ''' </summary>
    Private Sub GmQuery(ByVal GmCode As String, ByRef GmMyung As String)
        Dim Msql As String
        Dim MRss As DataTable

        Msql = " SELECT gm_myung FROM gm "
        Msql = Msql + " WHERE gm_code = '" & Replace(Replace(GmCode, "\", "\\"), "'", "''") & "' "

        MRss = pelnodexModCommon.modCommon.My_SELECT(pelnodexModCommon.modCommon.myCon, Msql, pelnodexModCommon.modCommon.WSREC.DBDir)
        If MRss.Rows.Count > 0 Then
            GmMyung = Trim(MRss.Rows(0).Item("gm_myung") & "")
        End If

        MRss = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Clears SearchCancel first, then runs the parameterless CmdOk_Click overload.
    ''' </summary>
    Private Sub CmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        SearchCancel = False
        CmdOk_Click()
    End Sub

    ''' <summary>
    ''' Returns the caption of the first checked option in the order tested, or "" when none of
    ''' these nine is checked. The caption labels the print header and the Excel file name.
    ''' </summary>
    Private Function OptTxt() As String
        Dim Selected As Boolean = True

        If optCode.Checked = Selected Then
            OptTxt = optCode.Text
        ElseIf optMyung.Checked = Selected Then
            OptTxt = optMyung.Text
        ElseIf optHcode.Checked = Selected Then
            OptTxt = optHcode.Text
        ElseIf optYcode.Checked = Selected Then
            OptTxt = optYcode.Text
        ElseIf optYakga.Checked = Selected Then
            OptTxt = optYakga.Text
        ElseIf optChYmd.Checked = Selected Then
            OptTxt = optChYmd.Text
        ElseIf optBigub.Checked = Selected Then
            OptTxt = optBigub.Text
        ElseIf optKibon.Checked = Selected Then
            OptTxt = optKibon.Text
        ElseIf optKibon1.Checked = Selected Then
            OptTxt = optKibon1.Text
        Else
            OptTxt = ""
        End If

    End Function

    ''' <summary>
    ''' Returns without opening anything for a header double-click, an empty sheet, a row painted
    ''' RGB(192,255,255), or a row whose column 0 is blank.
    ''' </summary>
    Private Sub sprYs_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYs.CellDoubleClick
        Dim oFrm As frm약수가등록한방
        Dim mKeyValue As String

        With CType(sender, FarPoint.Win.Spread.FpSpread).ActiveSheet
            If e.ColumnHeader = True Then Return
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then Return
            If .Rows(.ActiveRowIndex).BackColor = ColorTranslator.FromOle(RGB(192, 255, 255)) Then Return

            mKeyValue = Trim(.Cells(.ActiveRowIndex, 0).Value)
            If mKeyValue = "" Then Return

            oFrm = New frm약수가등록한방
            oFrm.OrderLoadChk = True
            ' The form is loaded with the key before it is shown modally at the screen's top-left
            ' corner.
            oFrm.YakgaQuery_SugaQuery_JaeQuery(mKeyValue, "")

            oFrm.StartPosition = FormStartPosition.Manual
            oFrm.Location = New System.Drawing.Point(0, 0)

            oFrm.ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Both options share this handler, so each switch raises it twice. The Checked = False guard
    ''' lets only the newly checked option trigger the reset, and the reset runs only while
    ''' FormLoadCheck is True.
    ''' </summary>
    Private Sub optAll_CheckedChanged(sender As Object, e As EventArgs) Handles optAll.CheckedChanged, optPart.CheckedChanged
        If FormLoadCheck = True Then
            If sender.Checked = False Then Exit Sub
            cmdCancel_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub sprYs_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprYs.CellClick
        SprSort(sprYs, e)
    End Sub

    Private Sub Print(Optional ByVal Preview As Boolean = False, Optional ByVal ShowPrtDialog As Boolean = False)
        Dim PageTitle As String = ""
        Dim PrintTitle As String = ""
        Dim ColWid() As String = Nothing

        Dim i As Integer

        With sprYs.ActiveSheet
            PageTitle = "<  한  방  약  수  가  자  료  >"
            ' The widths are applied to the sheet's columns by position, so the first column gets
            ' 85 and the third gets 250.
            ColWid = {85, 85, 250, 26, 26, 26, 26, 80, 95, 95, 95, 70, 30, 30, 30, 30, 70, 80}

            If optHcode.Checked Or optYakga.Checked Then
                PrintTitle = Space(10) & "코드 : " & cmbStart.GetValue & " ~ " & cmbEnd.GetValue
            ElseIf optChYmd.Checked Then
                PrintTitle = Space(10) & "일자 : " & dtiSymd.DateTime & " ~ " & dtiEymd.DateTime
            Else
                PrintTitle = Space(10) & "코드 : " & txtStart.Text & " ~ " & txtEnd.Text
            End If

            ' For the text-range options, the range is dropped if either bound is blank. For
            ' example, txtStart "A" with an empty txtEnd prints only "검색기준 : " and the caption.
            If Not (optHcode.Checked Or optYakga.Checked Or optChYmd.Checked) AndAlso (Trim(txtStart.Text) = "" OrElse Trim(txtEnd.Text) = "") Then PrintTitle = ""

            For Each ColC In .Columns
                ColC.Width = ColWid(i)
                i += 1
            Next

            PrtSet(sprYs, PageTitle, "검색기준 : " & OptTxt() & PrintTitle, "", "20,20,20,20,0.9,L", dtiYmd.DateTime, ShowPrtDialog, Preview, False)
        End With
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdprintPreview.Click, cmdPrtSet.Click, cmdPrint.Click, cmdExcel.Click
        If AuthChk(cUsrR, "한방약수가출력", "p", True) = False Then Return

        With sender
            Select Case .Name
                Case cmdPrint.Name, cmdprintPreview.Name, cmdPrtSet.Name
                    ' Preview is True only for the preview button and the print dialog is shown
                    ' only for the setup button. cmdPrint passes False for both.
                    Print(cmdprintPreview.Name = sender.Name, cmdPrtSet.Name = sender.Name)
                Case cmdExcel.Name
                    SaveExcel("한방약수가출력(" & OptTxt() & ")", sprYs, True)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' "Today" sets the current date and time, "Clear" empties the editor, and any other button
    ''' caption is ignored.
    ''' </summary>
    Private Sub cmbStart_Properties_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dtiSymd.ButtonClick, dtiEymd.ButtonClick, dtiYmd.ButtonClick
        Dim sed = CType(sender, DateEdit)
        Select Case e.Button.Caption
            Case "Today" : sed.DateTime = Now
            Case "Clear" : sed.EditValue = Nothing
            Case Else : Exit Sub
        End Select
    End Sub
End Class
