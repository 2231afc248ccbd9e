Imports System.Reflection

''' <summary>Readers that fill modStructure's records from a row of their table.</summary>
Friend Module Module1
    ''' <summary>Fills a record of modStructure from a row: each field takes the column named prefix_field.</summary>
    Private Function RecordRead(Of T As Structure)(row As DataRow) As T
        ' The new record is held as a boxed ValueType so that each FieldInfo.SetValue below writes
        ' into that one box, and the unboxing at the end returns the filled copy. Columns are
        ' matched by the part after the first "_": "jk_kormyung" fills field "kormyung", "a_b_c"
        ' looks for "b_c", and a name without "_" is used whole.
        Dim o As ValueType = New T
        ' Every String field starts as "" rather than Nothing; NULL or unmatched columns leave
        ' that "" or the type's default in place.
        RecordClearBoxed(o)
        For Each col As DataColumn In row.Table.Columns
            Dim n = col.ColumnName
            Dim f = If(n.Contains("_"), n.Substring(n.IndexOf("_"c) + 1), n).ToLower()
            Dim fi = GetType(T).GetField(f, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If fi Is Nothing OrElse IsDBNull(row(col)) Then Continue For
            ' A value that Convert.ChangeType cannot turn into the field's type throws here and
            ' stops the read.
            fi.SetValue(o, Convert.ChangeType(row(col), fi.FieldType))
        Next
        Return CType(o, T)
    End Function

    ''' <summary>
    ''' Works on the box it is given, so callers pass the same boxed record they go on to fill or
    ''' unbox.
    ''' </summary>
    Private Sub RecordClearBoxed(o As ValueType)
        For Each fi In o.GetType().GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
            If fi.FieldType Is GetType(String) Then fi.SetValue(o, "")
        Next
    End Sub

    Private Sub RecordClear(Of T As Structure)(ByRef r As T)
        Dim o As ValueType = New T
        RecordClearBoxed(o)
        r = CType(o, T)
    End Sub

    Friend Function ysRead(row As DataRow) As YsRecord
        Return RecordRead(Of YsRecord)(row)
    End Function
    Friend Sub ysRecordClear(ByRef r As YsRecord)
        RecordClear(r)
    End Sub
    Friend Function JkRead(row As DataRow) As JkRecord
        Return RecordRead(Of JkRecord)(row)
    End Function
    Friend Sub jkRecordClear(ByRef r As JkRecord)
        RecordClear(r)
    End Sub
    Friend Function YakgaRead(row As DataRow) As YakgaRecord
        Return RecordRead(Of YakgaRecord)(row)
    End Function
    Friend Sub yakgaRecordClear(ByRef r As YakgaRecord)
        RecordClear(r)
    End Sub
    Friend Function JaeryoRead(row As DataRow) As JaeryoRecord
        Return RecordRead(Of JaeryoRecord)(row)
    End Function
    Friend Sub JaeryoRecordClear(ByRef r As JaeryoRecord)
        RecordClear(r)
    End Sub
End Module
