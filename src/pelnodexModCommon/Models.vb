' Maker's common library: row models; members take the column name after its table prefix (fs_saup -> saup).
Namespace Global.pelnodexModCommon
    ''' <summary>
    ''' One foodstaff row. saup, ymd and gubun pick the row that FoodStaffData.SaveLog copies into
    ''' the log.
    ''' </summary>
    Public Class FoodStaffModel
        Public Property saup As String
        Public Property ymd As String
        Public Property gubun As String
        Public Property inwon As Double
        Public Property grade As Double
        Public Property yes As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property value1 As String
        Public Property value2 As String
        Public Property value3 As String
        Public Function IsEqual(o As FoodStaffModel) As Boolean
            ' Reflection walks every public property, so a new property joins the compare without
            ' further code. Each value gets & "", so Nothing and "" count as equal, and the Double
            ' fields are compared by their text (inwon 3 and 3.0 both give "3"). Because this is
            ' the text of the values, two different objects are equal when all their properties
            ' match. A Nothing argument gives False.
            Return o IsNot Nothing AndAlso GetType(FoodStaffModel).GetProperties().All(Function(p) Equals(p.GetValue(Me) & "", p.GetValue(o) & ""))
        End Function
    End Class
    ''' <summary>
    ''' A row of whichever table the caller names to SkData.GetList or GetModel.
    ''' </summary>
    Public Class SkModel
        Public Property code As String
        Public Property ymd As String
        Public Property kormyung As String
        Public Property engmyung As String
        Public Property kwamok As String
        Public Property imperfect As String
        Public Property etc1 As String
    End Class
    ''' <summary>
    ''' A row of sknames. One code can have several rows with different ymd, and GetList_Search
    ''' orders them newest first within each code.
    ''' </summary>
    Public Class SkNamesModel
        Public Property code As String
        Public Property ymd As String
        Public Property kormyung As String
        Public Property engmyung As String
    End Class
    ''' <summary>
    ''' A row of mc, or of hmc when McData is asked for hanbang.
    ''' </summary>
    Public Class McModel
        Public Property code As String
        Public Property jinchal As String
        Public Property myung As String
        Public Property hmcode As String
        Public Property jungji As String
        Public Property lgroup As String
        Public Property mgroup As String
        Public Property sgroup As String
        Public Property bu As String
        Public Property chk As String
        Public Property grpcheck As String
        Public Property username As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public ReadOnly Property hasData As Boolean
            Get
                ' False for the empty model that GetFirst returns when no row matches, and also
                ' for a row whose code is empty. Callers test this rather than comparing with
                ' Nothing.
                Return Not String.IsNullOrEmpty(code)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' A row of mce or hmce. Several rows can share a code, and McData/MceData read them as a list.
    ''' </summary>
    Public Class MceModel
        Public Property code As String
        Public Property index As String
        Public Property yscode As String
        Public Property secode As String
        Public Property ilto As String
        Public Property chongto As String
        Public Property haesu As String
        Public Property yongbup As String
        Public Property gupyeo As String
        Public Property chamgo As String
        Public Property basis As String
        Public Property chim As String
        Public Property hyul1 As String
        Public Property hyul2 As String
        Public Property hyul3 As String
        Public Property etc2 As String
        Public Property etc3 As String
    End Class
    ''' <summary>
    ''' A row of mcc or hmcc, read as a list by MccData.
    ''' </summary>
    Public Class MccModel
        Public Property gubun As String
        Public Property myung As String
    End Class
    ''' <summary>
    ''' A row of jk or hjk. Every column is carried as String, so callers convert the values
    ''' themselves.
    ''' </summary>
    Public Class JkModel
        Public Property code As String
        Public Property ymd As String
        Public Property ycode As String
        Public Property kormyung As String
        Public Property engmyung As String
        Public Property engname As String
        Public Property tejang As String
        Public Property bogu As String
        Public Property bogasan As String
        Public Property jbgu As String
        Public Property jbgasan As String
        Public Property sjgu As String
        Public Property sjgasan As String
        Public Property gHcheck As String
        Public Property smcheck As String
        Public Property naicheck As String
        Public Property xraycheck As String
        Public Property macheck As String
        Public Property ycodecheck As String
        Public Property bodanga As String
        Public Property jbdanga As String
        Public Property ildanga As String
        Public Property noincheck As String
        Public Property extend As String
        Public Property daeche As String
        Public Property addPct As String
        Public Property minusPct As String
        Public Property dur As String
        Public Property age As String
        Public Property agedanwi As String
    End Class
    ''' <summary>
    ''' A row of ys, or of hys when YsData.GetList is called with hanbang. Only these five columns
    ''' are mapped; YsData fills this class even for hys, not HysModel.
    ''' </summary>
    Public Class YsModel
        Public Property code As String
        Public Property yakgu As String
        Public Property notjumsu As String
        Public Property etc3 As String
        Public Property etc4 As String
    End Class
    ''' <summary>
    ''' Its members are in Pascal case, unlike the other models in this library. No reader shown in
    ''' this library fills it.
    ''' </summary>
    Public Class HysModel
        Public Property Code As String
        Public Property Hmcode As String
        Public Property Yakgu As String
        Public Property Sutakgu As String
        Public Property Yoyangno As String
        Public Property Bunryu As String
        Public Property Danwi As String
        Public Property Dcode As String
        Public Property Haesu As String
        Public Property Ilto As String
        Public Property Day As String
        Public Property Bucode As String
        Public Property Skcode As String
        Public Property Jungji As String
        Public Property Yewe As String
        Public Property Gmcode As String
        Public Property Amp As String
        Public Property Daycheck As String
        Public Property Haesucheck As String
        Public Property Yongbup As String
        Public Property Jobang As String
        Public Property Chamgo As String
        Public Property Sungbun As String
        Public Property Minwg As String
        Public Property Maxwg As String
        Public Property Addwg As String
        Public Property Minilto As String
        Public Property Addilto As String
        Public Property Wechk As String
        Public Property Spcode As String
        Public Property Hchk As String
        Public Property Notldrg As String
        Public Property Bigup As String
        Public Property Bohoon As String
        Public Property Jinchal As String
        Public Property Maxilto As String
        Public Property Notjumsu As String
        Public Property Childilto1 As String
        Public Property Childilto2 As String
        Public Property Childilto3 As String
        Public Property Childilto4 As String
        Public Property Subchk As String
        Public Property Basis As String
        Public Property Etc1 As String
        Public Property Etc2 As String
        Public Property Etc3 As String
        Public Property Etc4 As String
        Public Property Etc7 As String
        Public Property Etc8 As String
        Public Property Etc9 As String
        Public Property Acctdept As String
        Public Property Acctmyung As String
        Public Property Notacting As String
        Public Property Etc14 As String
        Public Property Etc15 As String
        Public Property Etc16 As String
    End Class
    ''' <summary>
    ''' A row of br or hbr, read by BrData.
    ''' </summary>
    Public Class BrModel
        Public Property code As String
        Public Property myung As String
    End Class
    ''' <summary>
    ''' A row of kt, filled either by KtData through GetRows or by the DataRow constructor.
    ''' </summary>
    Public Class KtModel
        Public Property code As String
        Public Property myung As String
        ''' <summary>
        ''' Declaring New(r) removes the implicit empty constructor, so this one has to be written
        ''' out for code that builds the model with New.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(r As DataRow)
            ' Reads by the full column names kt_code and kt_myung; & "" turns a null cell into "".
            code = r("kt_code") & "" : myung = r("kt_myung") & ""
        End Sub
    End Class
    ''' <summary>
    ''' A row of bsbase, read by BsBaseData.
    ''' </summary>
    Public Class BsBaseModel
        Public Property station As String
        Public Property stationname As String
    End Class
    ''' <summary>
    ''' A row of doctor. A room code has one row per date, and DoctorData.GetWhereSql_InDoctor picks
    ''' the row valid on a given date.
    ''' </summary>
    Public Class DoctorModel
        Public Property code As String
        Public Property ymd As String
        Public Property myung As String
    End Class
    Public Class YsRepModel
        Public Property Code As String
        Public Property Ymd As String
        Public Property Rcode As String
        Public Property Name As String
        Public Property Rname As String
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Reads the prefixed yr_ columns from an open reader row; &amp; "" turns a null into "".
        ''' The empty constructor above is needed for the same reason as in KtModel.
        ''' </summary>
        Public Sub New(rd As IDataReader)
            Code = rd("yr_code") & "" : Ymd = rd("yr_ymd") & "" : Rcode = rd("yr_rcode") & "" : Name = rd("yr_name") & "" : Rname = rd("yr_rname") & ""
        End Sub
    End Class
    ''' <summary>
    ''' A row of dp that both reads itself (shared methods) and writes itself (Save and Delete on an
    ''' instance). Its property names are bound as @ parameters of those statements.
    ''' </summary>
    Public Class DpModel
        Public Property gubun As String
        Public Property code As String
        Public Property yoyangkiho As String
        Public Property myung As String
        ''' <summary>
        ''' The four columns in the order of the properties, shared by all three readers.
        ''' </summary>
        Const Cols As String = "dp_gubun, dp_code, dp_yoyangkiho, dp_myung"
        Public Shared Function GetModel(gubun As String, code As String) As DpModel
            ' Returns an empty DpModel when the pair is not found.
            Return GetFirst(Of DpModel)("dp", Cols, $"AND dp_gubun = '{SqlStr(gubun, 0)}' AND dp_code = '{SqlStr(code, 0)}'")
        End Function
        Public Shared Function GetModelsByYKiho(gubun As String, yKiho As String) As DpModel
            ' Returns a single row: the one of this kind and yoyangkiho with the lowest numeric
            ' code, skipping "00". CAST sorts by number, so "9" comes before "10", which plain
            ' text order would reverse.
            Return GetFirst(Of DpModel)("dp", Cols, $"AND dp_gubun = '{SqlStr(gubun, 0)}' AND dp_yoyangkiho = '{SqlStr(yKiho, 0)}' AND dp_code <> '00' ORDER BY CAST(dp_code AS UNSIGNED)")
        End Function
        Public Shared Function GetModels(gubun As String) As List(Of DpModel)
            ' Returns every code of the kind except "00", with no ORDER BY, so the order is
            ' whatever the database returns.
            Return GetRows(Of DpModel)("dp", Cols, $"AND dp_gubun = '{SqlStr(gubun, 0)}' AND dp_code <> '00'")
        End Function
        ''' <summary>One more than the highest numeric code of the kind, at least two digits.</summary>
        Public Function GetNextCode(gubun As String) As String
            ' CAST turns each text code into a number before MAX. IFNULL gives 0 when the kind has
            ' no rows, so the first code handed out is "01".
            Dim n = DpQueryFirst(Of Long)(myCon, "SELECT IFNULL(MAX(CAST(dp_code AS UNSIGNED)), 0) FROM dp WHERE dp_gubun = @gubun", New With {gubun}, WSREC.DBDir)
            ' Format "00" pads to at least two digits: a MAX of 7 gives "08", and 99 gives "100".
            Return Format(n + 1, "00")
        End Function
        Public Sub Save()
            ' An empty kind is replaced with "07" before the write, and the instance keeps that
            ' value afterwards.
            If String.IsNullOrEmpty(gubun) Then gubun = "07"
            ' When the insert collides with an existing unique key, only yoyangkiho and myung are
            ' overwritten, so Save both adds new codes and edits existing ones.
            DpExecute(myCon, "INSERT INTO dp (dp_gubun, dp_code, dp_yoyangkiho, dp_myung) VALUES (@gubun, @code, @yoyangkiho, @myung) ON DUPLICATE KEY UPDATE dp_yoyangkiho = VALUES(dp_yoyangkiho), dp_myung = VALUES(dp_myung)", Me, WSREC.DBDir)
        End Sub
        Public Sub Delete()
            ' gubun is used as it stands, without the default that Save applies.
            DpExecute(myCon, "DELETE FROM dp WHERE dp_gubun = @gubun AND dp_code = @code", Me, WSREC.DBDir)
        End Sub
    End Class
End Namespace
