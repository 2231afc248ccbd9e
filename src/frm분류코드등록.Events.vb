' Defines the event handlers for this form's code-entry screen. The handlers move the user between
' fields with Enter, look up records by a composed code, and save or search in the BranchSpread
' grid. A code is built from the current BrGubun prefix plus the typed text, then passed to
' brDataQuery. Right-clicking a grid column header shows a hidden search box over that column, and
' pressing Enter in the box seeks the grid and hides it again. Printing and Excel export both
' require the "p" AuthChk permission first.
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class frm분류코드등록
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Groups the record's fields as strings; the handlers here fill only Code, Kwamok and SKwamok,
    ''' and only as local scratch values.
    ''' </summary>
    Private Structure brRecord
        Dim Sql As String
        Dim Myung As String
        Dim mCode As String
        Dim ToyakGubun As String
        Dim Toyak As String
        Dim toM As String
        Dim toA As String
        Dim toE As String
        Dim toN As String
        Dim tFormat As String
        Dim Neyong As String
        Dim Gubun As String
        Dim Code As String
        Dim toGubun As String
        Dim Seq As String
        Dim Per As String
        Dim Kwamok As String
        Dim SKwamok As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim notUsed As String
        Dim Etc4 As String
        Dim Etc5 As String
    End Structure

    ''' <summary>
    ''' Stays True only while cmbGubun_Leave runs GubunAuto, so other code can tell a focus-leave
    ''' call from an Enter call.
    ''' </summary>
    Private GubunLeaveChk As Boolean
    ''' <summary>
    ''' The user whose rights AuthChk checks before printing or exporting.
    ''' </summary>
    Friend CurrentUser As pelnodexVarSetup.clsVarSetup.userRecord

    Friend WithEvents txtSKwamok As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbKwamok As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtSmyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtScode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents popCodeDel As DevExpress.XtraBars.PopupMenu
    Friend WithEvents cmbGubun As DevExpress.XtraEditors.ComboBoxEdit

    Private Sub sprBr_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles BranchSpread.CellDoubleClick
        If e.ColumnHeader Then Return
        Me.sprEvent()
    End Sub

    Private Sub sprBr_KeyDown(sender As Object, e As KeyEventArgs) Handles BranchSpread.KeyDown
        If e.KeyCode = Keys.Enter Then Me.sprEvent()
    End Sub

    Private Sub txtSeq_Per_KeyPress(sender As Object, e As KeyPressEventArgs) _
        Handles txtPer.KeyPress, txtSeq.KeyPress
        CheckNum(e)
    End Sub

    Private Sub cmbGubun_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbGubun.KeyDown
        If e.KeyCode = Keys.Enter Then
            GubunAuto(cmbGubun, "")
            txtScode.Text = ""
            ' The tab is sent first; when BrGubun is "10", focus then goes straight to cmbKwamok
            ' and overrides wherever the tab landed.
            SendKeys.Send("{tab}")
            If Me.BrGubun = "10" Then cmbKwamok.Focus()
        End If
    End Sub

    Private Sub cmbGubun_Leave(sender As Object, e As EventArgs) Handles cmbGubun.Leave
        Me.GubunLeaveChk = True
        GubunAuto(cmbGubun, "")
        Me.GubunLeaveChk = False
    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Dim br As New brRecord
        If e.KeyCode = Keys.Enter Then
            ' The code is the prefix plus the typed text. For example, "10" and "123" give
            ' "10123".
            br.Code = Me.BrGubun & txtCode.Text
            If brDataQuery(br.Code) = False Then
                ' Mid from position 3 drops the first two characters, so "10123" puts "123" back
                ' into the box; this matches the typed text only when BrGubun is two characters
                ' long.
                txtCode.Text = Mid(br.Code, 3)
                txtMyung.Text = ""
                cmbMcode.Text = ""
                KtCombo.Text = ""
                txtMyung.Focus()
            Else
                txtMyung.Focus()
            End If
        End If
    End Sub

    Private Sub txtSKwamok_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSKwamok.KeyDown
        Dim br As brRecord
        Select Case e.KeyCode
            Case Keys.Enter
                If Me.BrGubun <> "" Then
                    ' Takes only the first two characters of the combo text as the Kwamok part.
                    br.Kwamok = Microsoft.VisualBasic.Left(cmbKwamok.Text, 2)
                    ' The lookup runs only when the prefix, Kwamok and SKwamok are all non-blank;
                    ' otherwise Enter does nothing.
                    If Trim(br.Kwamok) <> "" Then
                        br.SKwamok = Trim(Me.txtSKwamok.Text)
                        If Trim(br.SKwamok) <> "" Then
                            ' For example, "10", "AB" and "7" give the code "10AB7".
                            br.Code = Me.BrGubun & br.Kwamok & br.SKwamok
                            If Me.brDataQuery(br.Code) = False Then
                                ' When the lookup fails, the trimmed value is written back into
                                ' the box.
                                Me.txtSKwamok.Text = br.SKwamok
                            End If
                            ' Focus moves on whether or not the lookup found a record.
                            SendKeys.Send("{TAB}")
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub txtScode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtScode.KeyDown
        Dim Scode As String
        Select Case e.KeyCode
            Case Keys.Enter
                Scode = Trim(txtScode.Text)
                ' Searches grid column 0 for the typed text. Closing the box afterwards means the
                ' user must right-click the header again for another search.
                modComSpread.SpreadSeek(BranchSpread, 0, Scode, True, False)
                sender.Visible = False
        End Select
    End Sub

    Private Sub txtSmyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSmyung.KeyDown
        Dim Smyung As String
        Select Case e.KeyCode
            Case Keys.Enter
                Smyung = Trim(txtSmyung.Text)
                ' Same as the code search, but on grid column 1.
                modComSpread.SpreadSeek(BranchSpread, 1, Smyung, True, False)
                sender.Visible = False
        End Select
    End Sub

    Private Sub txtMyung_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMyung.KeyDown
        If e.KeyCode = Keys.Enter Then
            Select Case BrGubun
                ' These prefixes move on to more fields before saving; every other prefix saves as
                ' soon as Enter is pressed here.
                Case "06", "07", "13", "14", "50"
                    SendKeys.Send("{tab}")
                Case Else
                    Save()
            End Select
        End If
    End Sub

    Private Sub psgMain0_Keydown(sender As Object, e As KeyEventArgs) Handles KtCombo.KeyDown, txtAccount.KeyDown, txtKwaEngMyung.KeyDown, txtKwaMyung.KeyDown, cmbKwamok.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter on any of these editors acts like Tab.
                Call System.Windows.Forms.SendKeys.Send("{tab}")
        End Select
    End Sub

    Private Sub cmbMcode_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMcode.KeyDown, txtAccName.KeyDown, txtExtend.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' These are the last fields in the entry order, so Enter on them saves.
                Call Save()
        End Select
    End Sub

    Private Sub Print(Optional Preview As Boolean = False, Optional ShowPrtDialog As Boolean = False)
        Dim sTmp As String = ""

        ' Sets the grid's print width and fixed widths for columns 0 and 1 before the print call,
        ' so printing changes the grid's layout.
        modComSpread.PrtWidth(BranchSpread) = True
        With BranchSpread.ActiveSheet
            .SetColumnWidth(0, 70)
            .SetColumnWidth(1, 670)
        End With
        ' The "hbr" table adds a prefix to the title; the selected cmbGubun text becomes the
        ' subtitle.
        If Me.BranchTable = "hbr" Then sTmp = "한  방  "
        PrtSet(BranchSpread, sTmp & "분  류  코  드", cmbGubun.Text, "", "40,40,50,50,1.0,P", "", ShowPrtDialog, Preview, False)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click, cmdPrint.Click, cmdPreview.Click, cmdPrtSet.Click
        ' Without the "p" permission for this program, none of the four buttons does anything.
        If Not AuthChk(CurrentUser, Me.ProgNm, "p", True) Then Return

        ' Dispatches on the clicking button's Name. Print(, True) leaves preview off and opens the
        ' printer dialog.
        Select Case sender.Name
            Case cmdPrint.Name
                Call Print()                ' Print
            Case cmdPreview.Name
                Call Print(True)            ' Preview
            Case cmdPrtSet.Name
                Call Print(, True)          ' PrintSetup
            Case cmdExcel.Name
                Dim sTmp As String = ""
                If Me.BranchTable = "hbr" Then sTmp = "한방"
                SaveExcel(sTmp & "분류코드등록(" & Me.cmbGubun.Text & ")", BranchSpread, True)
        End Select
    End Sub

    Private Sub sprBr_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles BranchSpread.CellClick
        ' Sorting and active-cell handling run on every click, before the right-click checks
        ' below.
        modComSpread.SprSort(sender, e)
        Call ModKt.SetActiveCell_Rclick(sender, e)
        ' A right-click on the header of column 0 or 1 opens that column's search box and hides
        ' the other one. A right-click on a normal cell opens the popCodeDel menu at the mouse
        ' position.
        If e.ColumnHeader And (e.Button = MouseButtons.Right) Then
            Select Case e.Column
                Case 0
                    Me.txtScode.Text = ""
                    Me.txtScode.Visible = True
                    Me.txtScode.Focus()
                    Me.txtSmyung.Visible = False
                Case 1
                    txtSmyung.Text = ""
                    txtSmyung.Visible = True
                    txtSmyung.Focus()
                    txtScode.Visible = False
            End Select
        Else
            If e.Button = MouseButtons.Right Then Me.popCodeDel.ShowPopup(System.Windows.Forms.Cursor.Position)
        End If
    End Sub

    Private Sub ControlsLocation()
        ' Places the two search boxes over the headers of grid columns 0 and 1, where the
        ' right-click handler shows them.
        SprHeader_Ctrl(BranchSpread, 0, Me.txtScode, 0, -1)
        SprHeader_Ctrl(BranchSpread, 1, Me.txtSmyung, 0, -1)
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs)
        ' Runs CodeQuery with an empty string and False.
        CodeQuery("", False)
    End Sub

    Private Sub chkT1_CheckedChanged(sender As Object, e As EventArgs) Handles TimeNightCheck.CheckedChanged,
        TimeEveningCheck.CheckedChanged, TimeAfternoonCheck.CheckedChanged, TimeMorningCheck.CheckedChanged
        ' Ignores check changes until FormLoadChk is set, so setting the boxes during load does
        ' not enable or clear the time fields.
        If Not Me.FormLoadChk Then Return
        Dim chk As DevExpress.XtraEditors.CheckEdit = CType(sender, DevExpress.XtraEditors.CheckEdit)
        ' Finds the matching masked box in TimePanel by the name "mtxt" plus the last two
        ' characters of the checkbox name; if no such box exists, the handler returns.
        Dim mtxt As System.Windows.Forms.MaskedTextBox = CType(Me.TimePanel.Controls("mtxt" & Microsoft.VisualBasic.Right(chk.Name, 2)), System.Windows.Forms.MaskedTextBox)
        If mtxt Is Nothing Then Return
        If chk.Checked Then
            mtxt.Enabled = True
        Else
            ' Unchecking disables the paired box and clears its text, so no stale time stays
            ' behind.
            mtxt.Enabled = False
            mtxt.Text = ""
        End If
    End Sub

End Class
