' Holds one kcd code row and normalizes SkCode on every assignment, storing it trimmed, without
' dots and uppercased, then re-inserts a dot after the third character for display. Rows start
' either with empty defaults or with values copied from the reader's current row by
' DataReaderEx.SetProperties. Clone makes a shallow copy, IsEqual compares a subset of fields, and
' ToHKcd copies every field into an HkcdModel.
Imports System.ComponentModel, System.Data.SqlClient, System.Windows.Forms, ConvenientLib.Common.Sqls

Public Class KcdModel
  Private _skCode As String

  ''' <summary>
  ''' Nothing passes through as Nothing because of the ?. operator; for example " a01.2 " becomes
  ''' "A012".
  ''' </summary>
  Private Function FormatSkCodeToValue(ByVal skCode As String) As String
    Return skCode?.Trim.Replace(".", "").ToUpper
  End Function

  Public Property Auto As Integer '  mkcd_auto               int       not null,
  Public Property Code As String '  kcd_code                varchar(7),
  Public Property SkCode() As String '  kcd_skcode                varchar(6),
    Get
      Return _skCode
    End Get
    Set(ByVal value As String)
      _skCode = FormatSkCodeToValue(value)
    End Set
  End Property
  Public Property Kormyung As String '  kcd_kormyung            varchar(100)  not null,
  Public Property Engmyung As String '  kcd_engmyung            varchar(100)  not null,
  Public Property Seq As Integer '  kcd_seq                 int       default '0',
  Public Property Etc1 As String '  kcd_etc1                varchar(15),
  Public Property Etc2 As String '  kcd_etc2                varchar(15),
  Public Property Etc3 As String '  kcd_etc3                varchar(15)    

  Public ReadOnly Property FormatedSkCode As String
    Get
      ' Values longer than three characters get a dot after the third one, so "A012" gives
      ' "A01.2". Shorter values are returned uppercased, and Nothing stays Nothing because
      ' Len(Nothing) is 0.
      Return If(Len(Me.SkCode) > 3, Left(SkCode, 3) + "." + Mid(SkCode, 4), SkCode?.ToUpper)
    End Get
  End Property

  Public Sub New()
    Code = ""
    SkCode = ""
    Kormyung = ""
    Engmyung = ""
    Seq = 0
    Etc1 = ""
    Etc2 = ""
    Etc3 = ""
  End Sub

  Public Sub New(dr As IDataReader)
    ConvenientLib.Common.Sqls.DataReaderEx.SetProperties(Me, dr)
  End Sub

  ''' <summary>
  ''' Shallow copy that includes the backing _skCode, so the setter's normalization does not run
  ''' again.
  ''' </summary>
  Public Function Clone() As KcdModel
    Return Me.MemberwiseClone
  End Function

  ''' <summary>
  ''' Compares Code, the display form of SkCode, both names and Seq. Auto and Etc1 to Etc3 are
  ''' ignored, so rows that differ only in those fields count as equal. Passing Nothing throws.
  ''' </summary>
  Public Function IsEqual(kcd As KcdModel) As Boolean
    Return (
      Me.Code = kcd.Code AndAlso
      Me.FormatedSkCode = kcd.FormatedSkCode AndAlso
      Me.Kormyung = kcd.Kormyung AndAlso
      Me.Engmyung = kcd.Engmyung AndAlso
      Me.Seq = kcd.Seq)
  End Function

  ''' <summary>
  ''' SkCode goes through the setter again here, and that leaves an already normalized value
  ''' unchanged.
  ''' </summary>
  Public Function ToHKcd() As HkcdModel
    Return New HkcdModel() With {
      .Auto = Me.Auto,
      .Code = Me.Code,
      .SkCode = Me.SkCode,
      .Kormyung = Me.Kormyung,
      .Engmyung = Me.Engmyung,
      .Seq = Me.Seq,
      .Etc1 = Me.Etc1,
      .Etc2 = Me.Etc2,
      .Etc3 = Me.Etc3
    }
  End Function
End Class
