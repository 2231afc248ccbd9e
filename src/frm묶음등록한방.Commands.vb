' Handles the commands of the 묶음등록한방 form: label hover colour, opening related forms after
' permission checks, toggling the search mode, and filling the 혈 columns of JkSpread. The 혈 cells
' hold a name padded to 10 characters followed by the point code. OrderLink writes that format
' when it appends a row, and sprJk_ComboCloseUp reads it back and rewrites it. hySkSeek and
' hyulNameSeek do the database lookups for both.
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModels.FormTypes
Imports pelnodexModCommon
Imports pelnodexModCommon.OrderLink
Imports pelnodexModComSpread

Imports FarPoint.Excel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread

Partial Public Class frm묶음등록한방
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements pelnodexModCommon.OrderLink.IOrderLink

    Public Delegate Sub sprJkCodeDel(sprJkCommon As FpSpread)

#Region "Control"

#Region "LostFocus"
    Private Sub lbl_MouseLeave(sender As Object, e As EventArgs) Handles BuLabel.MouseLeave

        ' RGB yields an OLE colour value, which FromOle converts back to a Color. sender is
        ' Object, so BackColor is set through late binding.
        sender.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 225, 225))

    End Sub
#End Region

#Region "lblMouseClick"

    Private Sub lblYewe1_MouseClick(sender As Object, e As MouseEventArgs) Handles BuLabel.MouseClick
        Dim clsK As New clsKicho
        Dim uR = New pelnodexVarSetup.clsVarSetup.userRecord

        uR.ID = UserRecord.ID
        ' The registration screen opens only if the user passes the 기타코드등록 check. Afterwards
        ' BuComboBox is refilled so that codes entered there can be chosen.
        If authReadFromID(uR, "기타코드등록", True) = True Then
            If sender.Name = BuLabel.Name Then
                clsK.OpenMiscCodeRegistration(WSREC, myCon, "19", "H", uR, True)
                ComboSet(BuComboBox, "")
            End If
        End If

    End Sub


#End Region

#Region "Button"
#Region "출력"
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Dim uR As New pelnodexVarSetup.clsVarSetup.userRecord
        Dim f As Form

        uR.ID = UserRecord.ID
        ' Both checks must pass. Failing either returns before the print form is created.
        If authReadFromID(uR, "한방묶음출력", True) = False Then Return
        If AuthChk(uR, "한방묶음출력", "p", True) = False Then Return

        f = New frm묶음출력한방
        ' The user record is handed over before Show, so the new form has it from the start.
        CType(f, frm묶음출력한방)._currentUser = uR
        f.StartPosition = FormStartPosition.Manual
        f.Location = New Point(0, 0)
        f.Show()

    End Sub

#End Region
#End Region

#End Region

    Private Sub btnSearchGubun_Click(sender As Object, e As EventArgs) Handles btnSearchGubun.Click
        ' Any text other than "AND" or "OR" is left unchanged. The search text is cleared in every
        ' case.
        Select Case btnSearchGubun.Text
            Case "AND"
                btnSearchGubun.Text = "OR"
            Case "OR"
                btnSearchGubun.Text = "AND"
        End Select

        txtSubMyung.Text = ""
    End Sub

    Private Sub sprJk_ComboCloseUp(sender As Object, e As EditorNotifyEventArgs) Handles JkSpread.ComboCloseUp
        Dim spr As SheetView
        Dim hCode As String
        Dim hyskBuf As String
        Dim hyskBuf1() As String
        Dim hyskBufCnt As Integer
        Dim cnt As Integer
        Dim hyCode As String

        spr = JkSpread.Sheets(0)
        Select Case e.Column
            Case spr.Columns("혈1").Index,
                 spr.Columns("혈2").Index,
                 spr.Columns("혈3").Index
                ' The cell text is a name padded to 10 characters followed by the point code (Dagaju
                ' puts a space between them), so reading from the 11th character and trimming
                ' drops the name part.
                hCode = Trim(Mid(CType(spr.Cells(e.Row, e.Column).Value, String), 11))
                hyskBuf = hySkSeek(hCode)
                If Trim(hyskBuf) <> "" Then
                    ' hySkSeek puts a tab before every code, so element 0 of the split is always
                    ' empty. The upper bound therefore equals the code count. Example: tab A tab B
                    ' gives ("", A, B) with UBound 2.
                    hyskBuf1 = Split(hyskBuf, vbTab)

                    hyskBufCnt = UBound(hyskBuf1)

                    cnt = 0
                    ' cnt starts at 1, so the chosen column itself receives the first code.
                    ' Choosing 혈1 with codes A and B writes A to 혈1 and B to 혈2, then stops at cnt
                    ' 3 and leaves 혈3 as it was.
                    For jj As Integer = e.Column To spr.Columns("혈3").Index
                        cnt += 1
                        If cnt > hyskBufCnt Then Exit For
                        hyCode = hyulNameSeek(hyskBuf1(cnt))

                        ' Making the combo editable lets the cell accept composed text that need
                        ' not match a list item. The cast throws if the cell is not a combo cell.
                        CType(spr.Cells(e.Row, jj).CellType, ComboBoxCellType).Editable = True
                        spr.Cells(e.Row, jj).Value = LSet(hyCode, 10) & hyskBuf1(cnt)

                    Next
                End If
        End Select


        spr = Nothing

    End Sub

    ''' <summary>
    ''' Returns every hy_skcode for the code where hy_index is '1', in hy_seq order, each prefixed
    ''' with a tab. Returns "" when no row matches. A Nothing code is searched as "".
    ''' </summary>
    Public Function hySkSeek(hyCode As String) As String
        Dim dTbl As DataTable
        Dim bufFt1 As String
        Dim sSql As String
        Dim Rec As DataRow

        hySkSeek = ""
        sSql = " SELECT * FROM hysk "
        sSql &= " WHERE hy_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(hyCode, "")) & "' "
        sSql &= " AND hy_index = '1' "
        sSql &= " ORDER BY hy_seq ASC "
        dTbl = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dTbl.Rows.Count > 0 Then
            hySkSeek = ""
            For Each Rec In dTbl.Rows
                ' Appending "" turns a DBNull field into an empty string before trimming.
                bufFt1 = Trim(Rec.Item("hy_skcode") & "")
                hySkSeek &= vbTab & bufFt1
            Next
        End If

        dTbl.Dispose()
        dTbl = Nothing

    End Function

    ''' <summary>
    ''' Returns the trimmed hy_myung of the first matching hhy row, or "" when none matches.
    ''' </summary>
    Public Function hyulNameSeek(hyCode As String) As String
        Dim dTbl As DataTable
        Dim bufFt1 As String
        Dim sSql As String


        hyulNameSeek = ""
        sSql = " SELECT hy_myung FROM hhy "
        sSql &= " WHERE hy_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(hyCode, "")) & "' "

        dTbl = My_SELECT(myCon, sSql, WSREC.DBDir)

        If dTbl.Rows.Count > 0 Then

            bufFt1 = Trim(dTbl.Rows(0).Item("hy_myung") & "")
            hyulNameSeek = bufFt1

        End If

        dTbl.Dispose()
        dTbl = Nothing
    End Function

    ''' <summary>
    ''' Does nothing unless hanbang is True.
    ''' </summary>
    Public Sub OrderLink(jy As jyRecord, hanbang As Boolean) Implements IOrderLink.OrderLink
        Dim spr As SheetView
        Dim row As Integer

        If hanbang = True Then
            spr = JkSpread.Sheets(0)

            With spr
                ' The row count grows by one before the target row is found. This leaves room for
                ' the row after the last one holding data.
                .RowCount += 1
                row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                CellX(spr, row, "약수코드").Value = jy.ysCode
                CellX(spr, row, "사용자명칭").Value = jy.Myung
                CellX(spr, row, "가감").Value = jy.Basis
                CellX(spr, row, "가감코드").Value = jy.seCode
                CellX(spr, row, "침술").Value = jy.Chim
                ' Each point is stored in the same padded name-plus-code form that
                ' sprJk_ComboCloseUp reads from column 11.
                CellX(spr, row, "혈1").Value = LSet(hyulNameSeek(jy.Hyul1), 10) & jy.Hyul1
                CellX(spr, row, "혈2").Value = LSet(hyulNameSeek(jy.Hyul2), 10) & jy.Hyul2
                CellX(spr, row, "혈3").Value = LSet(hyulNameSeek(jy.Hyul3), 10) & jy.Hyul3
                CellX(spr, row, "G").Value = jy.Gu
                CellX(spr, row, "예").Value = jy.Wecode
                CellX(spr, row, "단가").Value = jy.Danga
                CellX(spr, row, "일투").Value = jy.Ilto
                CellX(spr, row, "D").Value = jy.Haesu
                CellX(spr, row, "총투").Value = jy.Chongto
                CellX(spr, row, "용법").Value = jy.Yongbup
                CellX(spr, row, "항").Value = jy.hCode
            End With
        End If

    End Sub

    Private Sub SearchButton1_SearchKindClicked(sender As Object, e As EventArgs) Handles SearchButton1.SearchKindClicked
        ' The tree is reloaded first, then MuLoad runs with "00" and empty filters.
        TreeMcload()

        MuLoad(JinChal, "00", "", "", "")
    End Sub

End Class
