' Builds SQL text fragments from a DataRow and keeps one stored setting in step with a checkbox;
' it also declares three record structures. TableLayout returns the parenthesized column list and
' TableInsert returns the matching value list. Both walk dR.Table.Columns in the same order, so
' their outputs line up when given rows of the same table and can be joined into one INSERT
' statement. The checkbox handler adds or removes an entry under "BAS" through clsBaseList. Each
' structure's Initialize resets every field to empty text or zero.
Imports pelnodexModCommon.modCommon
Imports pelnodexModels.modelYakstore
Imports pelnodexModels.modelHystory
Imports pelnodexModels.modelHanjul
Imports pelnodexModels.IModel.iModel
Imports pelnodexModels
Imports pelnodexModels.TModel
Imports pelnodexModels.modelYangupdabs
Imports System.Runtime.InteropServices
Imports pelnodexControls.ControlEx
Imports DevExpress.XtraEditors
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports DevExpress.XtraEditors.Repository
Imports pelnodexCalculateStructure.modeling.대가.입력_수정


Partial Public Class frm약수가업데이트
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns a comma-separated value list in column order. Numeric column types are written
    ''' unquoted, or as NULL when the cell is DBNull. Every other type, including Boolean and
    ''' DateTime, is trimmed, passed through GetStr(…, 0) and wrapped in single quotes. Example: a
    ''' row with Int32 5 and a null Double gives " 5 , NULL ".
    ''' </summary>
    Public Function TableInsert(dR As DataRow) As String
        Dim sResult As String
        Dim sValues As String = ""

        For Each col As DataColumn In dR.Table.Columns
            Select Case col.DataType.Name
                ' Only these nine type names count as numeric. Any other DataType name takes the
                ' quoted branch.
                Case "Int16", "Int32", "Int64", "Single", "Double", "Decimal", "UInt16", "UInt32", "UInt64"
                    ' A blank accumulator means no value has been written yet. Every value adds
                    ' non-blank text, so only the first column takes this branch and gets no
                    ' leading comma.
                    If Trim(sValues) = "" Then
                        sValues = " " & If(dR.IsNull(col), "NULL", dR(col.ColumnName).ToString()) & " "
                    Else
                        sValues = sValues & ", " & If(dR.IsNull(col), "NULL", dR(col.ColumnName).ToString()) & " "
                    End If
                Case Else
                    If Trim(sValues) = "" Then
                        ' Concatenating with "" turns a DBNull cell into empty text. A null in a
                        ' non-numeric column is therefore written as quoted empty text, never as
                        ' NULL.
                        sValues = " '" & GetStr(Trim(dR(col.ColumnName) & ""), 0) & "' "
                    Else
                        sValues = sValues & ", '" & GetStr(Trim(dR(col.ColumnName) & ""), 0) & "' "
                    End If
            End Select
        Next

        sResult = sValues
        Return sResult
    End Function

    ''' <summary>
    ''' Joins the column names with ", " and wraps them as " ( … ) ". For example, columns Code and
    ''' Ymd give " ( Code, Ymd ) ". A table with no columns gives "" without parentheses. Names are
    ''' used as they stand, without quoting.
    ''' </summary>
    Public Function TableLayout(dR As DataRow) As String
        Dim sResult As String
        Dim sColumns As String = ""

        For Each col As DataColumn In dR.Table.Columns
            If Trim(sColumns) = "" Then
                sColumns = col.ColumnName
            Else
                sColumns = sColumns & ", " & col.ColumnName
            End If
        Next

        ' Only non-empty lists are wrapped, so an empty column set never yields "(  )".
        If Trim(sColumns) <> "" Then
            sColumns = " ( " & sColumns & " ) "
        End If

        sResult = sColumns
        Return sResult
    End Function

    ''' <summary>
    ''' The setting is persisted only when WSREC.Local, compared in upper case, is not "M";
    ''' otherwise the checkbox change is not stored. A stored "재료대_단가변환안함" entry records the
    ''' unchecked state: checking deletes it and unchecking writes it back with its description
    ''' text.
    ''' </summary>
    Private Sub chkAdd_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdd.CheckedChanged
        If UCase(WSREC.Local) <> "M" Then
            If chkAdd.Checked Then
                clsBaseList.Delete("BAS", "재료대_단가변환안함")
            Else
                clsBaseList.Replace("BAS", "재료대_단가변환안함", "재료대업데이트에서 단가변환기본선택 안함")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Value-type record with one Double (Danga) and the rest String. String fields in a new
    ''' structure start as Nothing, so Initialize is what turns them into empty text before use.
    ''' </summary>
    Friend Structure hYakgaRecord
        Public Code As String
        Public Ymd As String
        Public Myung As String
        Public siteCode As String
        Public Site As String
        Public Danwi As String
        Public Content As String
        Public Danga As Double
        Public oCode As String
        Public Gubun As String
        Public Sungbun As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Etc4 As String
        Public Etc5 As String

        ''' <summary>
        ''' Resets each field, String fields to "" and Danga to 0. A reused variable can be cleared
        ''' with this call instead of a new declaration.
        ''' </summary>
        Public Sub Initialize()
            Code = ""
            Ymd = ""
            Myung = ""
            siteCode = ""
            Site = ""
            Danwi = ""
            Content = ""
            Danga = 0
            oCode = ""
            Gubun = ""
            Sungbun = ""
            Etc1 = ""
            Etc2 = ""
            Etc3 = ""
            Etc4 = ""
            Etc5 = ""
        End Sub
    End Structure

    ''' <summary>
    ''' Record made almost entirely of String fields. MaxIlto and childIlto1 to childIlto4 are
    ''' Double, so numeric comparisons on those need no conversion.
    ''' </summary>
    Friend Structure hysRecord
        Public Code As String
        Public hmCode As String
        Public Yakgu As String
        Public sutakGu As String
        Public Yoyangno As String
        Public Bunryu As String
        Public Danwi As String
        Public DCode As String
        Public Haesu As String
        Public Ilto As String
        Public Day As String
        Public buCode As String
        Public skCode As String
        Public Jungji As String
        Public Yewe As String
        Public gmCode As String
        Public Amp As String
        Public DayCheck As String
        Public HaesuCheck As String
        Public Yongbup As String
        Public Jobang As String
        Public Chamgo As String
        Public Sungbun As String
        Public Username As String
        Public Minwg As String
        Public Maxwg As String
        Public Addwg As String
        Public MinIlto As String
        Public AddIlto As String
        Public WeChk As String
        Public spCode As String
        Public hChk As String
        Public notLDRG As String
        Public Bigup As String
        Public boHoon As String
        Public Jinchal As String
        Public MaxIlto As Double
        Public notJumsu As String
        Public childIlto1 As Double
        Public childIlto2 As Double
        Public childIlto3 As Double
        Public childIlto4 As Double
        Public subChk As String
        Public Basis As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Etc4 As String
        Public Etc5 As String

        ''' <summary>
        ''' Sets each String field to "" and each Double field to 0. Fields assigned later then
        ''' never hold Nothing.
        ''' </summary>
        Public Sub Initialize()
            Code = ""
            hmCode = ""
            Yakgu = ""
            sutakGu = ""
            Yoyangno = ""
            Bunryu = ""
            Danwi = ""
            DCode = ""
            Haesu = ""
            Ilto = ""
            Day = ""
            buCode = ""
            skCode = ""
            Jungji = ""
            Yewe = ""
            gmCode = ""
            Amp = ""
            DayCheck = ""
            HaesuCheck = ""
            Yongbup = ""
            Jobang = ""
            Chamgo = ""
            Sungbun = ""
            Username = ""
            Minwg = ""
            Maxwg = ""
            Addwg = ""
            MinIlto = ""
            AddIlto = ""
            WeChk = ""
            spCode = ""
            hChk = ""
            notLDRG = ""
            Bigup = ""
            boHoon = ""
            Jinchal = ""
            MaxIlto = 0
            notJumsu = ""
            childIlto1 = 0
            childIlto2 = 0
            childIlto3 = 0
            childIlto4 = 0
            subChk = ""
            Basis = ""
            Etc1 = ""
            Etc2 = ""
            Etc3 = ""
            Etc4 = ""
            Etc5 = ""
        End Sub
    End Structure

    ''' <summary>
    ''' Record whose Tejang and seven price fields (BoDanga through IlDanga) are Double and whose
    ''' other fields are String.
    ''' </summary>
    Friend Structure hjkRecord
        Public Code As String
        Public Ymd As String
        Public yCode As String
        Public korMyung As String
        Public engMyung As String
        Public Tejang As Double
        Public boGu As String
        Public boGasan As String
        Public jbGu As String
        Public jbGasan As String
        Public sjGu As String
        Public sjGasan As String
        Public GhCheck As String
        Public SmCheck As String
        Public NaiCheck As String
        Public XrayCheck As String
        Public MaCheck As String
        Public yCodeCheck As String
        Public BoDanga As Double
        Public BoKDanga As Double
        Public BoSDanga As Double
        Public jbDanga As Double
        Public JbKDanga As Double
        Public JbSDanga As Double
        Public IlDanga As Double
        Public NoinCheck As String
        Public Extend As String
        Public Daeche As String
        Public Username As String
        Public AddPct As String
        Public MinusPct As String
        Public Dur As String
        Public Age As String
        Public ageDanwi As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Multiple As String

        ''' <summary>
        ''' Clears each field: the eight Double fields become 0 and every String field becomes "".
        ''' </summary>
        Public Sub Initialize()
            Code = ""
            Ymd = ""
            yCode = ""
            korMyung = ""
            engMyung = ""
            Tejang = 0
            boGu = ""
            boGasan = ""
            jbGu = ""
            jbGasan = ""
            sjGu = ""
            sjGasan = ""
            GhCheck = ""
            SmCheck = ""
            NaiCheck = ""
            XrayCheck = ""
            MaCheck = ""
            yCodeCheck = ""
            BoDanga = 0
            BoKDanga = 0
            BoSDanga = 0
            jbDanga = 0
            JbKDanga = 0
            JbSDanga = 0
            IlDanga = 0
            NoinCheck = ""
            Extend = ""
            Daeche = ""
            Username = ""
            AddPct = ""
            MinusPct = ""
            Dur = ""
            Age = ""
            ageDanwi = ""
            Etc1 = ""
            Etc2 = ""
            Etc3 = ""
            Multiple = ""
        End Sub
    End Structure

End Class
