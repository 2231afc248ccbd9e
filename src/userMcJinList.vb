' Shows, in the first sheet of spr, the McJinchalModel rows that GetList returns for one code and
' the Hanbang flag, with button columns to change or delete a row. Load(code) remembers the code
' and stores each model in its row's first-cell Tag; the button handler reads it back, acts on it,
' then calls the parameterless Load to refill the sheet for the same code. Set Hanbang before
' Load, since listing, changing and deleting all use it.
Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class userMcJinList
  ''' <summary>
  ''' Code from the last Load(code), reused by the parameterless reload.
  ''' </summary>
  Private code As String

  Private ReadOnly Property Sv As SheetView
    Get
      Return Me.spr.Sheets(0)
    End Get
  End Property

#Region "리스트"

  Private Sub Load()
    Load(Me.code)
  End Sub

#End Region

#Region "변경/삭제"

  ''' <summary>
  ''' Depends on Load having stored the model in column 0's Tag; a row Load did not fill gives
  ''' Nothing.
  ''' </summary>
  Private Function GetModelByRow(row As Integer) As McJinchalModel
    Return CType(Sv.Cells(row, 0).Tag, McJinchalModel)
  End Function

  Private Sub spr_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles spr.ButtonClicked
    ' Button columns are identified by their Tag, not their index; an untagged column matches
    ' neither case.
    Dim columnname As String = Sv.Columns(e.Column).Tag?.ToString
    Select Case columnname
      Case "변경"
        ' The choices are built from today's date as yyyyMMdd and split by comparing doctor_kwamok
        ' as text with '80', depending on Hanbang.
        Dim mod1 = GetModelByRow(e.Row)

        '변경할 진료실을 선택 Dialog
        Dim jTable = pelnodexModCommon.DoctorData.GetList("doctor_code, doctor_myung", pelnodexModCommon.DoctorData.GetWhereSql_InDoctor(String.Format("{0:yyyyMMdd}", DateTime.Now), Nothing) +
          If(Hanbang, "AND doctor_kwamok >= '80' ", "AND doctor_kwamok < '80'"))

        ' Starts with the "00" entry, then adds doctors in code order; a repeated code keeps a
        ' single entry with the later name.
        Dim dic As Dictionary(Of String, String) = New Dictionary(Of String, String) From {{"00", "00 전체"}}
        jTable _
          .OrderBy(Function(x) x.code).ToList _
          .ForEach(Sub(x) dic(x.code) = String.Format("{0} {1}", x.code, x.myung))
        ' ------------------------------------------------------------------------------------------------------
        Dim Jinchal As String = myDialog.ShowList(dic, "변경할 진료실을 선택하세요.!!")
        ' An empty selection or a False from UpdateJinchal stops here, with no reload or message.
        If Jinchal = "" OrElse mod1.UpdateJinchal(Jinchal, Hanbang) = False Then Exit Sub
        Me.Load()

        Msg("변경되었습니다.!!", MessageBoxButtons.OK, 1, "")

      Case "삭제"
        Dim mod1 = GetModelByRow(e.Row)

        If Msg($"묶음코드   : {mod1.Code}" & vbCrLf &
               $"진료실코드: {mod1.Jinchal}" & vbCrLf & vbCrLf &
               "를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub

        If mod1.Delete(Hanbang) = False Then Exit Sub
        Me.Load()

        Msg("삭제되었습니다.!!", MessageBoxButtons.OK, 1, "")
    End Select
  End Sub

#End Region

  Public Sub New()

    ' 이 호출은 디자이너에 필요합니다.
    InitializeComponent()

    ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

  End Sub

#Region "내부속성"

  ''' <summary>
  ''' 한방의료기관사용여부
  ''' </summary>
  ''' <returns></returns>
  <System.ComponentModel.DefaultValue(False)> Public Property Hanbang As Boolean = False

#End Region

#Region "리스트"

  ''' <summary>
  ''' 리스트
  ''' </summary>
  ''' <param name="code">묶음코드</param>
  Public Sub Load(code As String)
    Me.code = code
    Me.Hanbang = Me.Hanbang

    Dim r As Integer
    Dim objs As List(Of McJinchalModel) = McJinchalModel.GetList(code, Me.Hanbang)
    ' Resetting to zero first means no cell or Tag from the previous list carries over into the
    ' new rows.
    Sv.RowCount = 0
    Sv.RowCount = objs.Count

    For Each obj In objs
      CellX(Sv, r, 0).Tag = obj
      CellX(Sv, r, "진").Value = obj.Jinchal
      CellX(Sv, r, "명칭").Value = obj.JinchalMyung

      r += 1
    Next obj
  End Sub

  Public Sub Clear()
    ' Empties the sheet, but keeps the remembered code.
    Sv.RowCount = 0
  End Sub

#End Region

End Class
